Partial Public Class SageFields

    Partial Class ProductsDataTable

        ''' <summary>
        ''' Parameter order differs from the generated AddProductsRow. Here NameOdbc comes before
        ''' NameSDO, and Required comes before DataType. The two names are both strings, so swapping
        ''' them still compiles and silently files each name under the other interface. Every call
        ''' below follows this order: ODBC name first, SDO name second.
        ''' </summary>
        Public Sub AddNewRow(ByVal NameOdbc As String, ByVal NameSDO As String, ByVal Description As String, ByVal MaxLength As Integer, ByVal Required As Boolean, ByVal DataType As String, ByVal Common As Boolean, ByVal SageVersion As Integer, ByVal Format As String, ByVal MinValue As String, ByVal MaxValue As String, ByVal AllowSpaces As Boolean)
            ' NewProductsRow returns a row that already holds the column defaults: MaxLength -1,
            ' DataType "System.String", Required and Common False, SageVersion 8 and AllowSpaces
            ' True. Every one of these is overwritten below, so the defaults only reach rows
            ' created elsewhere.
            Dim newProductsRow As ProductsRow = Me.NewProductsRow
            ' NameOdbc and NameSDO are equal on most rows. Eight calls pass different values:
            ' INTRASTAT_COMM_CODE, BARCODE, the three WEB_CATEGORY rows, WEB_DETAILS,
            ' WEB_IMAGE_FILE and WEB_SPECIAL. A lookup must search the column for the interface in
            ' use rather than assume one name serves both.
            newProductsRow.NameOdbc = NameOdbc
            ' The SDO name is stored exactly as the second argument arrives. Nothing here trims
            ' it, changes its case or checks it against names already in the table.
            newProductsRow.NameSDO = NameSDO
            ' Description is stored verbatim, including the ChrW(160) characters that some
            ' component-quantity calls build in. Anything that displays or matches this text
            ' receives those characters unchanged.
            newProductsRow.Description = Description
            ' MaxLength is stored only as a value in the row. Setting it changes no column's
            ' DataColumn.MaxLength, and AddNewRow compares no argument against it. Every Double
            ' row except TAX_CODE passes 8.
            newProductsRow.MaxLength = MaxLength
            ' DataType holds a short type name: "Double", "String", "Int32" or "Boolean". The
            ' column default is the full name "System.String". A row that never had DataType set
            ' therefore holds a different form from every row added here, and a text comparison
            ' written for one form misses the other.
            newProductsRow.DataType = DataType
            ' Required is stored as data, and nothing in this method acts on it. The flag
            ' describes the field, not the arguments of this call.
            newProductsRow.Required = Required
            ' Common is stored as passed. It has no effect inside AddNewRow and none on the row's
            ' position or ID.
            newProductsRow.Common = Common
            ' The list uses three SageVersion values: 8, 16 (BARCODE) and 20 (SUPP_UNIT_QTY). A
            ' filter keeping SageVersion <= 8 drops those two rows. A filter keeping <= 16 drops
            ' SUPP_UNIT_QTY only, and a limit of 20 or more keeps all 347.
            newProductsRow.SageVersion = SageVersion
            ' Format holds a raw .NET format string. 73 calls pass "c" and the rest pass "".
            ' Double.ToString with an empty format behaves like "G", so 1234.5 renders as "1234.5"
            ' under a culture that uses a decimal point.
            newProductsRow.Format = Format
            ' MinValue is text, not a number. Three calls set a lower limit: ITEM_TYPE "0",
            ' STOCK_CAT "1" and TAX_CODE "0". Every other call passes "".
            newProductsRow.MinValue = MinValue
            ' MaxValue pairs with MinValue on the same three rows: "2", "999" and "99".
            ' Integer.TryParse returns False for "", so a check that parses both limits that way
            ' can take False as the sign that no range applies.
            newProductsRow.MaxValue = MaxValue
            ' AllowSpaces is stored only. Nothing in this method strips or rejects spaces in any
            ' argument.
            newProductsRow.AllowSpaces = AllowSpaces
            ' The row joins the table only after every field is set. ProductsRowChanging and
            ' ProductsRowChanged are then raised for it with the Add action on a fully populated
            ' row. With EnforceConstraints on, the unique constraint on ID is checked at this
            ' point, and the auto-increment value keeps it from failing.
            Me.AddProductsRow(newProductsRow)
        End Sub

        ''' <summary>
        ''' This handler runs on the table's Initialized event, which DataTable raises from EndInit.
        ''' The parameterless constructor ends with EndInit, so a table built that way starts with
        ''' the whole list loaded. Nothing here checks for an existing row. If Initialized is raised
        ''' again, the list is appended a second time with fresh IDs. Only ID is unique, so two rows
        ''' may share a NameSDO or NameOdbc without any constraint failing.
        ''' </summary>
        Private Sub FieldsDataTable_Initialized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Initialized
            ' AddNewRow never sets ID. The column auto-increments from seed 1 in call order, so a
            ' row's ID equals its position in this list. This row gets 1, BUDGET_QTY_SOLD_BF gets
            ' 2, STOCK_CODE gets 334, and SUPP_UNIT_QTY, the last of the 347 calls, gets 347.
            ' Inserting, removing or moving a line renumbers every row after it, which changes
            ' what FindByID returns for a stored ID.
            AddNewRow("AVERAGE_COST_PRICE", "AVERAGE_COST_PRICE", "Average Cost Price", 8, False, "Double", False, 8, "c", "", "", True)
            ' Where there is no display format or limit, Format, MinValue and MaxValue are passed
            ' "". These are stored as empty strings, not DBNull, so IsFormatNull, IsMinValueNull
            ' and IsMaxValueNull return False on every row built here. The getters also return
            ' String.Empty for DBNull, so reading the property cannot tell an empty string from a
            ' null. Test for an empty string to detect "no value".
            AddNewRow("BUDGET_QTY_SOLD_BF", "BUDGET_QTY_SOLD_BF", "Brought Forward Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' BF and FUTURE come before the MTH rows because "B" and "F" sort ahead of "M". Each
            ' 14-row period group therefore runs BF, FUTURE, then twelve months. Here FUTURE is ID
            ' 3 and the months fill IDs 4 to 15.
            AddNewRow("BUDGET_QTY_SOLD_FUTURE", "BUDGET_QTY_SOLD_FUTURE", "Future Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' Rows follow text order of the names, not month order: MTH1, MTH10, MTH11, MTH12,
            ' then MTH2. The same holds in every monthly group below. In this group MTH1 gets ID
            ' 4, MTH10 gets ID 5 and MTH2 gets ID 8. Code that needs months in sequence must read
            ' the number from the name rather than rely on ID or row order.
            AddNewRow("BUDGET_QTY_SOLD_MTH1", "BUDGET_QTY_SOLD_MTH1", "Month 1 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' MTH10 through MTH12 sit between MTH1 and MTH2, so in this group they hold IDs 5, 6
            ' and 7 rather than 13, 14 and 15. A loop that builds "BUDGET_QTY_SOLD_MTH" & n for n
            ' = 1 To 12 reaches them by name whatever their ID.
            AddNewRow("BUDGET_QTY_SOLD_MTH10", "BUDGET_QTY_SOLD_MTH10", "Month 10 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH11", "BUDGET_QTY_SOLD_MTH11", "Month 11 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH12", "BUDGET_QTY_SOLD_MTH12", "Month 12 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH2", "BUDGET_QTY_SOLD_MTH2", "Month 2 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' From MTH2 on, IDs climb with the month again, and MTH3 is ID 9. In this group months
            ' 2 to 9 sit at month + 6 and months 10 to 12 at month - 5. For example, MTH9 is 15
            ' and MTH12 is 7.
            AddNewRow("BUDGET_QTY_SOLD_MTH3", "BUDGET_QTY_SOLD_MTH3", "Month 3 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH4", "BUDGET_QTY_SOLD_MTH4", "Month 4 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH5", "BUDGET_QTY_SOLD_MTH5", "Month 5 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH6", "BUDGET_QTY_SOLD_MTH6", "Month 6 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH7", "BUDGET_QTY_SOLD_MTH7", "Month 7 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("BUDGET_QTY_SOLD_MTH8", "BUDGET_QTY_SOLD_MTH8", "Month 8 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' MTH9 closes the group at ID 15, after MTH8 at 14. The next call opens the
            ' BUDGET_SALES group at 16.
            AddNewRow("BUDGET_QTY_SOLD_MTH9", "BUDGET_QTY_SOLD_MTH9", "Month 9 Budget Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' "c" is the .NET standard currency format string. A Double formatted with it takes
            ' its symbol, decimal places and negative pattern from the current culture; for
            ' example, 1234.5 under en-GB reads £1,234.50. Money rows such as sales, costs and
            ' prices pass "c". Quantity, rate and count rows pass "".
            AddNewRow("BUDGET_SALES_BF", "BUDGET_SALES_BF", "Brought Forward Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' BUDGET_SALES_FUTURE is ID 17. The money groups pass "c" on BF, FUTURE and all twelve
            ' months alike, so a whole group shares one display style.
            AddNewRow("BUDGET_SALES_FUTURE", "BUDGET_SALES_FUTURE", "Future Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' BUDGET_SALES_MTHn has the ID of BUDGET_QTY_SOLD_MTHn plus 14, because both groups
            ' hold 14 rows in the same order. For example, MTH1 is 18 here against 4 in the
            ' quantity group.
            AddNewRow("BUDGET_SALES_MTH1", "BUDGET_SALES_MTH1", "Month 1 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH10", "BUDGET_SALES_MTH10", "Month 10 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH11", "BUDGET_SALES_MTH11", "Month 11 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' BUDGET_SALES_MTH12 is ID 21. With "c", a negative value such as -50 uses the current
            ' culture's negative currency pattern, which may show parentheses or a minus sign.
            AddNewRow("BUDGET_SALES_MTH12", "BUDGET_SALES_MTH12", "Month 12 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' BUDGET_SALES_MTH2 is ID 22, the group start 16 plus the same offset of 6 seen in the
            ' quantity group.
            AddNewRow("BUDGET_SALES_MTH2", "BUDGET_SALES_MTH2", "Month 2 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH3", "BUDGET_SALES_MTH3", "Month 3 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH4", "BUDGET_SALES_MTH4", "Month 4 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH5", "BUDGET_SALES_MTH5", "Month 5 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH6", "BUDGET_SALES_MTH6", "Month 6 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH7", "BUDGET_SALES_MTH7", "Month 7 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("BUDGET_SALES_MTH8", "BUDGET_SALES_MTH8", "Month 8 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' BUDGET_SALES_MTH9 closes this group at ID 29.
            AddNewRow("BUDGET_SALES_MTH9", "BUDGET_SALES_MTH9", "Month 9 Budget Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' COMMODITY_CODE is ID 30 and passes MaxLength 30. The separate INTRASTAT_COMM_CODE
            ' row, described as "Intrastat Commodity Code", passes 8. They are distinct rows, and
            ' neither value is taken from the other.
            AddNewRow("COMMODITY_CODE", "COMMODITY_CODE", "Commodity Code", 30, False, "String", False, 8, "", "", "", True)
            ' Component codes also sort as text: 1, 10 to 19, 2, 20 to 29, and so on up to 9. Each
            ' is a string of at most 30 characters with no format and no limits.
            AddNewRow("COMPONENT_CODE_1", "COMPONENT_CODE_1", "Component Stock Code 1", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_10 is ID 32, straight after COMPONENT_CODE_1 at 31. Codes 10 to 19
            ' occupy IDs 32 to 41.
            AddNewRow("COMPONENT_CODE_10", "COMPONENT_CODE_10", "Component Stock Code 10", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_11", "COMPONENT_CODE_11", "Component Stock Code 11", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_12", "COMPONENT_CODE_12", "Component Stock Code 12", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_13", "COMPONENT_CODE_13", "Component Stock Code 13", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_14", "COMPONENT_CODE_14", "Component Stock Code 14", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_15", "COMPONENT_CODE_15", "Component Stock Code 15", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_16", "COMPONENT_CODE_16", "Component Stock Code 16", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_17", "COMPONENT_CODE_17", "Component Stock Code 17", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_18", "COMPONENT_CODE_18", "Component Stock Code 18", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_19 is ID 41, the last of the run that began with code 1.
            AddNewRow("COMPONENT_CODE_19", "COMPONENT_CODE_19", "Component Stock Code 19", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_2 is ID 42, not 32, because the ten rows for codes 10 to 19 come
            ' first.
            AddNewRow("COMPONENT_CODE_2", "COMPONENT_CODE_2", "Component Stock Code 2", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_20", "COMPONENT_CODE_20", "Component Stock Code 20", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_21", "COMPONENT_CODE_21", "Component Stock Code 21", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_22", "COMPONENT_CODE_22", "Component Stock Code 22", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_23", "COMPONENT_CODE_23", "Component Stock Code 23", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_24", "COMPONENT_CODE_24", "Component Stock Code 24", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_25", "COMPONENT_CODE_25", "Component Stock Code 25", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_26", "COMPONENT_CODE_26", "Component Stock Code 26", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_27", "COMPONENT_CODE_27", "Component Stock Code 27", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_28", "COMPONENT_CODE_28", "Component Stock Code 28", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_29", "COMPONENT_CODE_29", "Component Stock Code 29", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_3 is ID 53. Each leading digit from 2 to 4 opens a run of 11 rows (n,
            ' then n0 to n9), so 2 starts at 42, 3 at 53 and 4 at 64.
            AddNewRow("COMPONENT_CODE_3", "COMPONENT_CODE_3", "Component Stock Code 3", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_30 is ID 54, one after COMPONENT_CODE_3.
            AddNewRow("COMPONENT_CODE_30", "COMPONENT_CODE_30", "Component Stock Code 30", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_31", "COMPONENT_CODE_31", "Component Stock Code 31", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_32", "COMPONENT_CODE_32", "Component Stock Code 32", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_33", "COMPONENT_CODE_33", "Component Stock Code 33", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_34", "COMPONENT_CODE_34", "Component Stock Code 34", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_35", "COMPONENT_CODE_35", "Component Stock Code 35", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_36", "COMPONENT_CODE_36", "Component Stock Code 36", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_37", "COMPONENT_CODE_37", "Component Stock Code 37", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_38", "COMPONENT_CODE_38", "Component Stock Code 38", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_39", "COMPONENT_CODE_39", "Component Stock Code 39", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_4 is ID 64. Codes 40 to 49 follow at IDs 65 to 74.
            AddNewRow("COMPONENT_CODE_4", "COMPONENT_CODE_4", "Component Stock Code 4", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_40", "COMPONENT_CODE_40", "Component Stock Code 40", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_41", "COMPONENT_CODE_41", "Component Stock Code 41", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_42", "COMPONENT_CODE_42", "Component Stock Code 42", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_43", "COMPONENT_CODE_43", "Component Stock Code 43", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_44", "COMPONENT_CODE_44", "Component Stock Code 44", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_45", "COMPONENT_CODE_45", "Component Stock Code 45", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_46", "COMPONENT_CODE_46", "Component Stock Code 46", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_47", "COMPONENT_CODE_47", "Component Stock Code 47", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_48", "COMPONENT_CODE_48", "Component Stock Code 48", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_49", "COMPONENT_CODE_49", "Component Stock Code 49", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_5 is ID 75. Because the list stops at 50, its run holds only itself
            ' and code 50.
            AddNewRow("COMPONENT_CODE_5", "COMPONENT_CODE_5", "Component Stock Code 5", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_50 is ID 76, the highest component number. Codes 6, 7, 8 and 9 follow
            ' at IDs 77 to 80, because "6" sorts after "50".
            AddNewRow("COMPONENT_CODE_50", "COMPONENT_CODE_50", "Component Stock Code 50", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_6", "COMPONENT_CODE_6", "Component Stock Code 6", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_7", "COMPONENT_CODE_7", "Component Stock Code 7", 30, False, "String", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_CODE_8", "COMPONENT_CODE_8", "Component Stock Code 8", 30, False, "String", False, 8, "", "", "", True)
            ' COMPONENT_CODE_9 is ID 80, the last code. COMPONENT_QTY_1 follows at 81.
            AddNewRow("COMPONENT_CODE_9", "COMPONENT_CODE_9", "Component Stock Code 9", 30, False, "String", False, 8, "", "", "", True)
            ' The quantity block mirrors the COMPONENT_CODE block in length (50 rows) and in text
            ' order. So COMPONENT_QTY_n has the ID of COMPONENT_CODE_n plus 50; for example, code
            ' 1 has ID 31 and quantity 1 has ID 81. That offset holds only while both blocks keep
            ' the same order and size.
            AddNewRow("COMPONENT_QTY_1", "COMPONENT_QTY_1", "Component 1 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' From this row on, most descriptions join "Component" and the number with ChrW(160),
            ' a non-breaking space, not an ordinary one. The rows for components 1, 2, 39, 40 and
            ' 49 use an ordinary space instead. A Description lookup typed with a normal space,
            ' such as "Component 10 Quantity", will not find this row. Char.IsWhiteSpace returns
            ' True for both characters, so only exact text comparisons see the difference. Keep
            ' the character unless every place that matches descriptions changes with it.
            AddNewRow("COMPONENT_QTY_10", "COMPONENT_QTY_10", "Component" & ChrW(160) & "10 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_11 is ID 83, matching COMPONENT_CODE_11 at 33. ChrW(160) counts as one
            ' character in String.Length, so descriptions with either kind of space have the same
            ' length.
            AddNewRow("COMPONENT_QTY_11", "COMPONENT_QTY_11", "Component" & ChrW(160) & "11 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_12", "COMPONENT_QTY_12", "Component" & ChrW(160) & "12 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_13", "COMPONENT_QTY_13", "Component" & ChrW(160) & "13 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_14", "COMPONENT_QTY_14", "Component" & ChrW(160) & "14 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_15", "COMPONENT_QTY_15", "Component" & ChrW(160) & "15 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_16", "COMPONENT_QTY_16", "Component" & ChrW(160) & "16 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_17", "COMPONENT_QTY_17", "Component" & ChrW(160) & "17 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_18", "COMPONENT_QTY_18", "Component" & ChrW(160) & "18 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_19", "COMPONENT_QTY_19", "Component" & ChrW(160) & "19 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_2 is ID 92, and its description uses an ordinary space, while its
            ' neighbours 19 and 20 use ChrW(160). Splitting on " "c gives three parts for this
            ' text and two for theirs.
            AddNewRow("COMPONENT_QTY_2", "COMPONENT_QTY_2", "Component 2 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_20 is ID 93 and returns to ChrW(160).
            AddNewRow("COMPONENT_QTY_20", "COMPONENT_QTY_20", "Component" & ChrW(160) & "20 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_21", "COMPONENT_QTY_21", "Component" & ChrW(160) & "21 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_22", "COMPONENT_QTY_22", "Component" & ChrW(160) & "22 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_23", "COMPONENT_QTY_23", "Component" & ChrW(160) & "23 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_24", "COMPONENT_QTY_24", "Component" & ChrW(160) & "24 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_25", "COMPONENT_QTY_25", "Component" & ChrW(160) & "25 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_26", "COMPONENT_QTY_26", "Component" & ChrW(160) & "26 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_27", "COMPONENT_QTY_27", "Component" & ChrW(160) & "27 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_28", "COMPONENT_QTY_28", "Component" & ChrW(160) & "28 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_29", "COMPONENT_QTY_29", "Component" & ChrW(160) & "29 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_3 is ID 103 and uses ChrW(160), unlike COMPONENT_QTY_2. So the
            ' single-digit rows do not share one spacing form either.
            AddNewRow("COMPONENT_QTY_3", "COMPONENT_QTY_3", "Component" & ChrW(160) & "3 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_30", "COMPONENT_QTY_30", "Component" & ChrW(160) & "30 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_31", "COMPONENT_QTY_31", "Component" & ChrW(160) & "31 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_32", "COMPONENT_QTY_32", "Component" & ChrW(160) & "32 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_33", "COMPONENT_QTY_33", "Component" & ChrW(160) & "33 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_34", "COMPONENT_QTY_34", "Component" & ChrW(160) & "34 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_35", "COMPONENT_QTY_35", "Component" & ChrW(160) & "35 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_36", "COMPONENT_QTY_36", "Component" & ChrW(160) & "36 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_37", "COMPONENT_QTY_37", "Component" & ChrW(160) & "37 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_38", "COMPONENT_QTY_38", "Component" & ChrW(160) & "38 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_39 is ID 113 and uses an ordinary space, while 38 just above it uses
            ' ChrW(160).
            AddNewRow("COMPONENT_QTY_39", "COMPONENT_QTY_39", "Component 39 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_4", "COMPONENT_QTY_4", "Component" & ChrW(160) & "4 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_40, ID 115, also uses an ordinary space. The rows on either side, 4 at
            ' 114 and 41 at 116, use ChrW(160).
            AddNewRow("COMPONENT_QTY_40", "COMPONENT_QTY_40", "Component 40 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_41", "COMPONENT_QTY_41", "Component" & ChrW(160) & "41 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_42", "COMPONENT_QTY_42", "Component" & ChrW(160) & "42 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_43", "COMPONENT_QTY_43", "Component" & ChrW(160) & "43 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_44", "COMPONENT_QTY_44", "Component" & ChrW(160) & "44 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_45", "COMPONENT_QTY_45", "Component" & ChrW(160) & "45 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_46", "COMPONENT_QTY_46", "Component" & ChrW(160) & "46 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_47", "COMPONENT_QTY_47", "Component" & ChrW(160) & "47 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_48", "COMPONENT_QTY_48", "Component" & ChrW(160) & "48 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_49 is ID 124 and uses an ordinary space. Replacing ChrW(160) with " "
            ' on both sides before comparing lets normal-space text match every description in
            ' this block.
            AddNewRow("COMPONENT_QTY_49", "COMPONENT_QTY_49", "Component 49 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_5", "COMPONENT_QTY_5", "Component" & ChrW(160) & "5 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_50 is ID 126, the highest quantity number. As with the codes,
            ' quantities 6 to 9 follow it at IDs 127 to 130.
            AddNewRow("COMPONENT_QTY_50", "COMPONENT_QTY_50", "Component" & ChrW(160) & "50 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_6", "COMPONENT_QTY_6", "Component" & ChrW(160) & "6 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_7", "COMPONENT_QTY_7", "Component" & ChrW(160) & "7 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("COMPONENT_QTY_8", "COMPONENT_QTY_8", "Component" & ChrW(160) & "8 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COMPONENT_QTY_9 closes the quantity block at ID 130, exactly 50 above
            ' COMPONENT_CODE_9 at 80.
            AddNewRow("COMPONENT_QTY_9", "COMPONENT_QTY_9", "Component" & ChrW(160) & "9 Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' COST_BF is ID 131 and opens another 14-row money group with format "c". Its months
            ' follow the same text order, so COST_MTH1 is 133 and COST_MTH9 is 144.
            AddNewRow("COST_BF", "COST_BF", "Brought Forward Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_FUTURE", "COST_FUTURE", "Future Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH1", "COST_MTH1", "Month 1 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH10", "COST_MTH10", "Month 10 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH11", "COST_MTH11", "Month 11 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            ' COST_MTH12 is ID 136. Month IDs here are the group start 131 plus the same offsets
            ' as in the budget groups; for example, MTH2 is 131 + 6 = 137.
            AddNewRow("COST_MTH12", "COST_MTH12", "Month 12 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH2", "COST_MTH2", "Month 2 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH3", "COST_MTH3", "Month 3 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH4", "COST_MTH4", "Month 4 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH5", "COST_MTH5", "Month 5 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH6", "COST_MTH6", "Month 6 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH7", "COST_MTH7", "Month 7 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("COST_MTH8", "COST_MTH8", "Month 8 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            ' COST_MTH9 closes the group at ID 144, and DEPT_NUMBER takes 145.
            AddNewRow("COST_MTH9", "COST_MTH9", "Month 9 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            ' AllowSpaces is False here and on STOCK_CODE only. Common is True on this row and on
            ' 16 others: DESCRIPTION, ITEM_TYPE, LOCATION, NOMINAL_CODE, BARCODE,
            ' PURCHASE_NOMINAL_CODE, PURCHASE_REF, QTY_REORDER, QTY_REORDER_LEVEL, SALES_PRICE,
            ' STOCK_CAT, STOCK_CODE, SUPPLIER_PART_NUMBER, TAX_CODE, UNIT_OF_SALE and UNIT_WEIGHT.
            ' Every other row passes False.
            AddNewRow("DEPT_NUMBER", "DEPT_NUMBER", "Department Number", 3, False, "String", True, 8, "", "", "", False)
            ' DESCRIPTION is ID 146, with MaxLength 60 and Common True. Its Description text is
            ' the single word "Description", which matches the name apart from case.
            AddNewRow("DESCRIPTION", "DESCRIPTION", "Description", 60, False, "String", True, 8, "", "", "", True)
            ' Discount tables A to E each have ten break levels, and each level has a QTY row and
            ' a RATE row. That gives 100 rows, again in text order, so LEVEL_10 comes straight
            ' after LEVEL_1. Neither quantities nor rates carry a format or limits.
            AddNewRow("DISC_A_LEVEL_1_QTY", "DISC_A_LEVEL_1_QTY", "Discount Table A, Break Level 1, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' Each break level takes two consecutive IDs, QTY then RATE, because "_QTY" sorts
            ' before "_RATE". Here level 1 of table A is IDs 147 and 148.
            AddNewRow("DISC_A_LEVEL_1_RATE", "DISC_A_LEVEL_1_RATE", "Discount Table A, Break Level 1, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' Level 10 is IDs 149 and 150, ahead of level 2. If start is a table's level 1 QTY ID,
            ' then levels 2 to 9 put QTY at start + 2L and RATE one higher. For table A, level 5
            ' QTY is 147 + 10 = 157.
            AddNewRow("DISC_A_LEVEL_10_QTY", "DISC_A_LEVEL_10_QTY", "Discount Table A, Break Level 10, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' Rates are Double, and MinValue and MaxValue are both "" on every discount row. So
            ' this list records no range for a rate or a break quantity.
            AddNewRow("DISC_A_LEVEL_10_RATE", "DISC_A_LEVEL_10_RATE", "Discount Table A, Break Level 10, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' DISC_A_LEVEL_2_QTY is ID 151, which is 147 + 2 × 2 by the rule above.
            AddNewRow("DISC_A_LEVEL_2_QTY", "DISC_A_LEVEL_2_QTY", "Discount Table A, Break Level 2, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_2_RATE", "DISC_A_LEVEL_2_RATE", "Discount Table A, Break Level 2, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_3_QTY", "DISC_A_LEVEL_3_QTY", "Discount Table A, Break Level 3, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_3_RATE", "DISC_A_LEVEL_3_RATE", "Discount Table A, Break Level 3, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_4_QTY", "DISC_A_LEVEL_4_QTY", "Discount Table A, Break Level 4, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_4_RATE", "DISC_A_LEVEL_4_RATE", "Discount Table A, Break Level 4, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_5_QTY", "DISC_A_LEVEL_5_QTY", "Discount Table A, Break Level 5, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_5_RATE", "DISC_A_LEVEL_5_RATE", "Discount Table A, Break Level 5, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_6_QTY", "DISC_A_LEVEL_6_QTY", "Discount Table A, Break Level 6, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_6_RATE", "DISC_A_LEVEL_6_RATE", "Discount Table A, Break Level 6, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_7_QTY", "DISC_A_LEVEL_7_QTY", "Discount Table A, Break Level 7, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_7_RATE", "DISC_A_LEVEL_7_RATE", "Discount Table A, Break Level 7, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_8_QTY", "DISC_A_LEVEL_8_QTY", "Discount Table A, Break Level 8, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_8_RATE", "DISC_A_LEVEL_8_RATE", "Discount Table A, Break Level 8, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_A_LEVEL_9_QTY", "DISC_A_LEVEL_9_QTY", "Discount Table A, Break Level 9, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' DISC_A_LEVEL_9_RATE is ID 166 (147 + 18 + 1), the last row of table A.
            AddNewRow("DISC_A_LEVEL_9_RATE", "DISC_A_LEVEL_9_RATE", "Discount Table A, Break Level 9, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' Table B begins at ID 167, 20 above table A, since each table holds ten levels of two
            ' rows. A table's level 1 QTY is 147 + 20 × its position, counting A as 0.
            AddNewRow("DISC_B_LEVEL_1_QTY", "DISC_B_LEVEL_1_QTY", "Discount Table B, Break Level 1, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_1_RATE", "DISC_B_LEVEL_1_RATE", "Discount Table B, Break Level 1, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_10_QTY", "DISC_B_LEVEL_10_QTY", "Discount Table B, Break Level 10, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_10_RATE", "DISC_B_LEVEL_10_RATE", "Discount Table B, Break Level 10, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_2_QTY", "DISC_B_LEVEL_2_QTY", "Discount Table B, Break Level 2, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_2_RATE", "DISC_B_LEVEL_2_RATE", "Discount Table B, Break Level 2, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_3_QTY", "DISC_B_LEVEL_3_QTY", "Discount Table B, Break Level 3, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_3_RATE", "DISC_B_LEVEL_3_RATE", "Discount Table B, Break Level 3, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_4_QTY", "DISC_B_LEVEL_4_QTY", "Discount Table B, Break Level 4, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_4_RATE", "DISC_B_LEVEL_4_RATE", "Discount Table B, Break Level 4, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_5_QTY", "DISC_B_LEVEL_5_QTY", "Discount Table B, Break Level 5, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_5_RATE", "DISC_B_LEVEL_5_RATE", "Discount Table B, Break Level 5, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_6_QTY", "DISC_B_LEVEL_6_QTY", "Discount Table B, Break Level 6, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_6_RATE", "DISC_B_LEVEL_6_RATE", "Discount Table B, Break Level 6, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_7_QTY", "DISC_B_LEVEL_7_QTY", "Discount Table B, Break Level 7, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_7_RATE", "DISC_B_LEVEL_7_RATE", "Discount Table B, Break Level 7, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_8_QTY", "DISC_B_LEVEL_8_QTY", "Discount Table B, Break Level 8, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_8_RATE", "DISC_B_LEVEL_8_RATE", "Discount Table B, Break Level 8, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_9_QTY", "DISC_B_LEVEL_9_QTY", "Discount Table B, Break Level 9, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_B_LEVEL_9_RATE", "DISC_B_LEVEL_9_RATE", "Discount Table B, Break Level 9, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' Table C starts at ID 187. By the same rules, DISC_C_LEVEL_2_QTY is 187 + 4 = 191.
            AddNewRow("DISC_C_LEVEL_1_QTY", "DISC_C_LEVEL_1_QTY", "Discount Table C, Break Level 1, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_1_RATE", "DISC_C_LEVEL_1_RATE", "Discount Table C, Break Level 1, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_10_QTY", "DISC_C_LEVEL_10_QTY", "Discount Table C, Break Level 10, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_10_RATE", "DISC_C_LEVEL_10_RATE", "Discount Table C, Break Level 10, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_2_QTY", "DISC_C_LEVEL_2_QTY", "Discount Table C, Break Level 2, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_2_RATE", "DISC_C_LEVEL_2_RATE", "Discount Table C, Break Level 2, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_3_QTY", "DISC_C_LEVEL_3_QTY", "Discount Table C, Break Level 3, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_3_RATE", "DISC_C_LEVEL_3_RATE", "Discount Table C, Break Level 3, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_4_QTY", "DISC_C_LEVEL_4_QTY", "Discount Table C, Break Level 4, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_4_RATE", "DISC_C_LEVEL_4_RATE", "Discount Table C, Break Level 4, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_5_QTY", "DISC_C_LEVEL_5_QTY", "Discount Table C, Break Level 5, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_5_RATE", "DISC_C_LEVEL_5_RATE", "Discount Table C, Break Level 5, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_6_QTY", "DISC_C_LEVEL_6_QTY", "Discount Table C, Break Level 6, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_6_RATE", "DISC_C_LEVEL_6_RATE", "Discount Table C, Break Level 6, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_7_QTY", "DISC_C_LEVEL_7_QTY", "Discount Table C, Break Level 7, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_7_RATE", "DISC_C_LEVEL_7_RATE", "Discount Table C, Break Level 7, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_8_QTY", "DISC_C_LEVEL_8_QTY", "Discount Table C, Break Level 8, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_8_RATE", "DISC_C_LEVEL_8_RATE", "Discount Table C, Break Level 8, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_9_QTY", "DISC_C_LEVEL_9_QTY", "Discount Table C, Break Level 9, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_C_LEVEL_9_RATE", "DISC_C_LEVEL_9_RATE", "Discount Table C, Break Level 9, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' Table D starts at ID 207, which is 147 + 20 × 3.
            AddNewRow("DISC_D_LEVEL_1_QTY", "DISC_D_LEVEL_1_QTY", "Discount Table D, Break Level 1, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_1_RATE", "DISC_D_LEVEL_1_RATE", "Discount Table D, Break Level 1, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_10_QTY", "DISC_D_LEVEL_10_QTY", "Discount Table D, Break Level 10, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_10_RATE", "DISC_D_LEVEL_10_RATE", "Discount Table D, Break Level 10, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_2_QTY", "DISC_D_LEVEL_2_QTY", "Discount Table D, Break Level 2, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_2_RATE", "DISC_D_LEVEL_2_RATE", "Discount Table D, Break Level 2, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_3_QTY", "DISC_D_LEVEL_3_QTY", "Discount Table D, Break Level 3, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_3_RATE", "DISC_D_LEVEL_3_RATE", "Discount Table D, Break Level 3, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_4_QTY", "DISC_D_LEVEL_4_QTY", "Discount Table D, Break Level 4, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_4_RATE", "DISC_D_LEVEL_4_RATE", "Discount Table D, Break Level 4, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_5_QTY", "DISC_D_LEVEL_5_QTY", "Discount Table D, Break Level 5, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_5_RATE", "DISC_D_LEVEL_5_RATE", "Discount Table D, Break Level 5, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_6_QTY", "DISC_D_LEVEL_6_QTY", "Discount Table D, Break Level 6, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_6_RATE", "DISC_D_LEVEL_6_RATE", "Discount Table D, Break Level 6, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_7_QTY", "DISC_D_LEVEL_7_QTY", "Discount Table D, Break Level 7, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_7_RATE", "DISC_D_LEVEL_7_RATE", "Discount Table D, Break Level 7, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_8_QTY", "DISC_D_LEVEL_8_QTY", "Discount Table D, Break Level 8, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_8_RATE", "DISC_D_LEVEL_8_RATE", "Discount Table D, Break Level 8, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_9_QTY", "DISC_D_LEVEL_9_QTY", "Discount Table D, Break Level 9, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_D_LEVEL_9_RATE", "DISC_D_LEVEL_9_RATE", "Discount Table D, Break Level 9, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' Table E starts at ID 227 and is the last discount table. It fills IDs 227 to 246.
            AddNewRow("DISC_E_LEVEL_1_QTY", "DISC_E_LEVEL_1_QTY", "Discount Table E, Break Level 1, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_1_RATE", "DISC_E_LEVEL_1_RATE", "Discount Table E, Break Level 1, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_10_QTY", "DISC_E_LEVEL_10_QTY", "Discount Table E, Break Level 10, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_10_RATE", "DISC_E_LEVEL_10_RATE", "Discount Table E, Break Level 10, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_2_QTY", "DISC_E_LEVEL_2_QTY", "Discount Table E, Break Level 2, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_2_RATE", "DISC_E_LEVEL_2_RATE", "Discount Table E, Break Level 2, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_3_QTY", "DISC_E_LEVEL_3_QTY", "Discount Table E, Break Level 3, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_3_RATE", "DISC_E_LEVEL_3_RATE", "Discount Table E, Break Level 3, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_4_QTY", "DISC_E_LEVEL_4_QTY", "Discount Table E, Break Level 4, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_4_RATE", "DISC_E_LEVEL_4_RATE", "Discount Table E, Break Level 4, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_5_QTY", "DISC_E_LEVEL_5_QTY", "Discount Table E, Break Level 5, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_5_RATE", "DISC_E_LEVEL_5_RATE", "Discount Table E, Break Level 5, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_6_QTY", "DISC_E_LEVEL_6_QTY", "Discount Table E, Break Level 6, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_6_RATE", "DISC_E_LEVEL_6_RATE", "Discount Table E, Break Level 6, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_7_QTY", "DISC_E_LEVEL_7_QTY", "Discount Table E, Break Level 7, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_7_RATE", "DISC_E_LEVEL_7_RATE", "Discount Table E, Break Level 7, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_8_QTY", "DISC_E_LEVEL_8_QTY", "Discount Table E, Break Level 8, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_8_RATE", "DISC_E_LEVEL_8_RATE", "Discount Table E, Break Level 8, Rate", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("DISC_E_LEVEL_9_QTY", "DISC_E_LEVEL_9_QTY", "Discount Table E, Break Level 9, Quantity", 8, False, "Double", False, 8, "", "", "", True)
            ' DISC_E_LEVEL_9_RATE is ID 246, the last discount row. IGNORE_STK_LVL_FLAG follows at
            ' 247.
            AddNewRow("DISC_E_LEVEL_9_RATE", "DISC_E_LEVEL_9_RATE", "Discount Table E, Break Level 9, Rate", 8, False, "Double", False, 8, "", "", "", True)
            ' MaxLength is not the same across Boolean rows: it is 1 here and 2 for WEB_PUBLISH
            ' and WEB_SPECIAL.
            AddNewRow("IGNORE_STK_LVL_FLAG", "IGNORE_STK_LVL_FLAG", "Ignore Stock Levels", 1, False, "Boolean", False, 8, "", "", "", True)
            ' The two names differ on this row. The first argument is the ODBC name
            ' "INTRASTAT_COMM_CODE" and the second the SDO name "INTRASTAT_COMMODITY_CODE", so
            ' which text matches depends on the interface in use.
            AddNewRow("INTRASTAT_COMM_CODE", "INTRASTAT_COMMODITY_CODE", "Intrastat Commodity Code", 8, False, "String", False, 8, "", "", "", True)
            ' The limits are strings, "0" and "2", so they need parsing before a numeric
            ' comparison. Compared as text, "10" sorts before "2" and would pass a text check
            ' against MaxValue. A MaxLength of 1 fits the single-digit range.
            AddNewRow("ITEM_TYPE", "ITEM_TYPE", "Item Type", 1, False, "Int32", True, 8, "", "0", "2", True)
            ' LAST_PURCHASE_PRICE is ID 250 and passes "c" although Common is False, so the Format
            ' value does not track the Common flag.
            AddNewRow("LAST_PURCHASE_PRICE", "LAST_PURCHASE_PRICE", "Last Purchase Price", 8, False, "Double", False, 8, "c", "", "", True)
            ' LOCATION is ID 251 and passes MaxLength 16, the same limit as SUPPLIER_PART_NUMBER.
            AddNewRow("LOCATION", "LOCATION", "Location", 16, False, "String", True, 8, "", "", "", True)
            ' NOMINAL_CODE is ID 252. It is typed "String" with MaxLength 8 and no limits, unlike
            ' the Int32 rows ITEM_TYPE and STOCK_CAT, which carry MinValue and MaxValue.
            AddNewRow("NOMINAL_CODE", "NOMINAL_CODE", "Nominal Code", 8, False, "String", True, 8, "", "", "", True)
            ' Three prior-year groups follow: costs, quantities sold and sales. Each holds 14 rows
            ' in the same BF, FUTURE, month text order as the current-year groups.
            ' PRIOR_YR_COST_BF is ID 253.
            AddNewRow("PRIOR_YR_COST_BF", "PRIOR_YR_COST_BF", "Prior Year Brought Forward Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_FUTURE", "PRIOR_YR_COST_FUTURE", "Prior Year Future Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH1", "PRIOR_YR_COST_MTH1", "Prior Year Month 1 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH10", "PRIOR_YR_COST_MTH10", "Prior Year Month 10 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH11", "PRIOR_YR_COST_MTH11", "Prior Year Month 11 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH12", "PRIOR_YR_COST_MTH12", "Prior Year Month 12 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            ' PRIOR_YR_COST_MTH2 is ID 259, which is 253 + 6, the same offset as in every other
            ' period group.
            AddNewRow("PRIOR_YR_COST_MTH2", "PRIOR_YR_COST_MTH2", "Prior Year Month 2 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH3", "PRIOR_YR_COST_MTH3", "Prior Year Month 3 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH4", "PRIOR_YR_COST_MTH4", "Prior Year Month 4 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH5", "PRIOR_YR_COST_MTH5", "Prior Year Month 5 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH6", "PRIOR_YR_COST_MTH6", "Prior Year Month 6 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH7", "PRIOR_YR_COST_MTH7", "Prior Year Month 7 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_COST_MTH8", "PRIOR_YR_COST_MTH8", "Prior Year Month 8 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            ' PRIOR_YR_COST_MTH9 closes the group at ID 266.
            AddNewRow("PRIOR_YR_COST_MTH9", "PRIOR_YR_COST_MTH9", "Prior Year Month 9 Costs", 8, False, "Double", False, 8, "c", "", "", True)
            ' PRIOR_YR_QTY_SOLD_BF is ID 267. The quantity rows pass "" for Format, unlike the
            ' cost and sales groups on either side, so the "PRIOR_YR_" prefix alone does not
            ' decide the format.
            AddNewRow("PRIOR_YR_QTY_SOLD_BF", "PRIOR_YR_QTY_SOLD_BF", "Prior Year Brought Forward Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_FUTURE", "PRIOR_YR_QTY_SOLD_FUTURE", "Prior Year Future Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH1", "PRIOR_YR_QTY_SOLD_MTH1", "Prior Year Month 1 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH10", "PRIOR_YR_QTY_SOLD_MTH10", "Prior Year Month 10 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH11", "PRIOR_YR_QTY_SOLD_MTH11", "Prior Year Month 11 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH12", "PRIOR_YR_QTY_SOLD_MTH12", "Prior Year Month 12 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH2", "PRIOR_YR_QTY_SOLD_MTH2", "Prior Year Month 2 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH3", "PRIOR_YR_QTY_SOLD_MTH3", "Prior Year Month 3 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH4", "PRIOR_YR_QTY_SOLD_MTH4", "Prior Year Month 4 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH5", "PRIOR_YR_QTY_SOLD_MTH5", "Prior Year Month 5 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH6", "PRIOR_YR_QTY_SOLD_MTH6", "Prior Year Month 6 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH7", "PRIOR_YR_QTY_SOLD_MTH7", "Prior Year Month 7 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH8", "PRIOR_YR_QTY_SOLD_MTH8", "Prior Year Month 8 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' PRIOR_YR_QTY_SOLD_MTH9 closes this group at ID 280.
            AddNewRow("PRIOR_YR_QTY_SOLD_MTH9", "PRIOR_YR_QTY_SOLD_MTH9", "Prior Year Month 9 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' PRIOR_YR_SALES_BF is ID 281, and the rows return to format "c".
            AddNewRow("PRIOR_YR_SALES_BF", "PRIOR_YR_SALES_BF", "Prior Year Brought Forward Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_FUTURE", "PRIOR_YR_SALES_FUTURE", "Prior Year Future Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH1", "PRIOR_YR_SALES_MTH1", "Prior Year Month 1 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH10", "PRIOR_YR_SALES_MTH10", "Prior Year Month 10 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH11", "PRIOR_YR_SALES_MTH11", "Prior Year Month 11 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH12", "PRIOR_YR_SALES_MTH12", "Prior Year Month 12 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH2", "PRIOR_YR_SALES_MTH2", "Prior Year Month 2 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH3", "PRIOR_YR_SALES_MTH3", "Prior Year Month 3 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH4", "PRIOR_YR_SALES_MTH4", "Prior Year Month 4 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH5", "PRIOR_YR_SALES_MTH5", "Prior Year Month 5 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH6", "PRIOR_YR_SALES_MTH6", "Prior Year Month 6 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH7", "PRIOR_YR_SALES_MTH7", "Prior Year Month 7 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("PRIOR_YR_SALES_MTH8", "PRIOR_YR_SALES_MTH8", "Prior Year Month 8 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' PRIOR_YR_SALES_MTH9 is ID 294. The next call is BARCODE at 295, not a PURCHASE row.
            AddNewRow("PRIOR_YR_SALES_MTH9", "PRIOR_YR_SALES_MTH9", "Prior Year Month 9 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' The names differ here: "BARCODE" for ODBC, "PRODUCT_BARCODE" for SDO. This row also
            ' sits among the PRIOR_YR and PURCHASE rows, out of alphabetical order by either name.
            ' It is one of only two rows whose SageVersion is not 8; this one passes 16.
            AddNewRow("BARCODE", "PRODUCT_BARCODE", "Bar Code", 60, False, "String", True, 16, "", "", "", True)
            ' PURCHASE_NOMINAL_CODE is ID 296. Both PURCHASE rows are Common strings of at most 8
            ' characters.
            AddNewRow("PURCHASE_NOMINAL_CODE", "PURCHASE_NOMINAL_CODE", "Purchase Nominal Code", 8, False, "String", True, 8, "", "", "", True)
            ' PURCHASE_REF is ID 297. Its Description, "Supplier Account Reference", shares no
            ' word with the name, so a search by description and a search by name need different
            ' strings to find it.
            AddNewRow("PURCHASE_REF", "PURCHASE_REF", "Supplier Account Reference", 8, False, "String", True, 8, "", "", "", True)
            ' QTY_ALLOCATED through QTY_ON_ORDER, IDs 298 to 301, are Doubles with Common False,
            ' no format and no limits.
            AddNewRow("QTY_ALLOCATED", "QTY_ALLOCATED", "Quantity Allocated", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_IN_STOCK", "QTY_IN_STOCK", "Quantity In Stock", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_LAST_STOCK_TAKE", "QTY_LAST_STOCK_TAKE", "Last Stock Take Quantity", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_ON_ORDER", "QTY_ON_ORDER", "Quantity On Order", 8, False, "Double", False, 8, "", "", "", True)
            ' QTY_REORDER and QTY_REORDER_LEVEL, IDs 302 and 303, are Double quantity rows with
            ' Common True. They still pass "" for Format and for both limits, so this list records
            ' no lower bound for them.
            AddNewRow("QTY_REORDER", "QTY_REORDER", "Reorder Quantity", 8, False, "Double", True, 8, "", "", "", True)
            AddNewRow("QTY_REORDER_LEVEL", "QTY_REORDER_LEVEL", "Reorder Level", 8, False, "Double", True, 8, "", "", "", True)
            ' QTY_SOLD_BF is ID 304 and opens the current-year quantity group. QTY_SOLD_MTH1 is
            ' 306 and QTY_SOLD_MTH9 is 317.
            AddNewRow("QTY_SOLD_BF", "QTY_SOLD_BF", "Brought Forward Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_FUTURE", "QTY_SOLD_FUTURE", "Future Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH1", "QTY_SOLD_MTH1", "Month 1 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH10", "QTY_SOLD_MTH10", "Month 10 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH11", "QTY_SOLD_MTH11", "Month 11 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH12", "QTY_SOLD_MTH12", "Month 12 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' QTY_SOLD_MTH2 is ID 310, which is 304 + 6.
            AddNewRow("QTY_SOLD_MTH2", "QTY_SOLD_MTH2", "Month 2 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH3", "QTY_SOLD_MTH3", "Month 3 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH4", "QTY_SOLD_MTH4", "Month 4 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH5", "QTY_SOLD_MTH5", "Month 5 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH6", "QTY_SOLD_MTH6", "Month 6 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH7", "QTY_SOLD_MTH7", "Month 7 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            AddNewRow("QTY_SOLD_MTH8", "QTY_SOLD_MTH8", "Month 8 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' QTY_SOLD_MTH9 closes the group at ID 317.
            AddNewRow("QTY_SOLD_MTH9", "QTY_SOLD_MTH9", "Month 9 Quantity Sold", 8, False, "Double", False, 8, "", "", "", True)
            ' SALES_BF is ID 318 and opens the last 14-row period group. SALES_MTH1 is 320 and
            ' SALES_MTH9 is 331.
            AddNewRow("SALES_BF", "SALES_BF", "Brought Forward Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_FUTURE", "SALES_FUTURE", "Future Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH1", "SALES_MTH1", "Month 1 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH10", "SALES_MTH10", "Month 10 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH11", "SALES_MTH11", "Month 11 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH12", "SALES_MTH12", "Month 12 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH2", "SALES_MTH2", "Month 2 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH3", "SALES_MTH3", "Month 3 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH4", "SALES_MTH4", "Month 4 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH5", "SALES_MTH5", "Month 5 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH6", "SALES_MTH6", "Month 6 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH7", "SALES_MTH7", "Month 7 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            AddNewRow("SALES_MTH8", "SALES_MTH8", "Month 8 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' SALES_MTH9 is ID 331, and SALES_PRICE follows at 332.
            AddNewRow("SALES_MTH9", "SALES_MTH9", "Month 9 Sales", 8, False, "Double", False, 8, "c", "", "", True)
            ' SALES_PRICE is ID 332 and is the one row with both format "c" and Common True. Its
            ' Description reads "Sale Price", not "Sales Price", which matters to an exact text
            ' match.
            AddNewRow("SALES_PRICE", "SALES_PRICE", "Sale Price", 8, False, "Double", True, 8, "c", "", "", True)
            ' The limits are strings, "1" and "999". Compared as text, "1000" sorts before "999",
            ' so parse them before comparing numerically.
            AddNewRow("STOCK_CAT", "STOCK_CAT", "Stock Category Number", 2, False, "Int32", True, 8, "", "1", "999", True)
            ' STOCK_CODE is the only row passed Required True. It is also one of the two rows,
            ' with DEPT_NUMBER, whose AllowSpaces is False. MaxLength is 30.
            AddNewRow("STOCK_CODE", "STOCK_CODE", "Stock Code", 30, True, "String", True, 8, "", "", "", False)
            ' SUPPLIER_PART_NUMBER is ID 335. It is a Common string of at most 16 characters, with
            ' AllowSpaces True.
            AddNewRow("SUPPLIER_PART_NUMBER", "SUPPLIER_PART_NUMBER", "Supplier Part Number", 16, False, "String", True, 8, "", "", "", True)
            ' The limits "0" and "99" are strings. MaxLength 2 fits the two-digit upper limit.
            AddNewRow("TAX_CODE", "TAX_CODE", "Tax Code", 2, False, "Double", True, 8, "", "0", "99", True)
            ' UNIT_OF_SALE is ID 337, a Common string of at most 8 characters.
            AddNewRow("UNIT_OF_SALE", "UNIT_OF_SALE", "Unit of Sale", 8, False, "String", True, 8, "", "", "", True)
            ' UNIT_WEIGHT is ID 338 and the last Common row by ID. It is typed "Double" with
            ' MaxLength 8 and no format or limits.
            AddNewRow("UNIT_WEIGHT", "UNIT_WEIGHT", "Unit of Weight", 8, False, "Double", True, 8, "", "", "", True)
            ' In the three custom-field rows, the ODBC name is WEB_CATEGORY_n and the SDO name is
            ' CUSTOM_n. Each is a string of at most 60 characters.
            AddNewRow("WEB_CATEGORY_1", "CUSTOM_1", "Custom Field 1", 60, False, "String", False, 8, "", "", "", True)
            ' WEB_CATEGORY_2 and CUSTOM_2 share ID 340. Searching the ODBC column for "CUSTOM_2"
            ' finds nothing, and neither does searching the SDO column for "WEB_CATEGORY_2".
            AddNewRow("WEB_CATEGORY_2", "CUSTOM_2", "Custom Field 2", 60, False, "String", False, 8, "", "", "", True)
            ' WEB_CATEGORY_3 and CUSTOM_3 take ID 341, the last of the three custom-field rows.
            AddNewRow("WEB_CATEGORY_3", "CUSTOM_3", "Custom Field 3", 60, False, "String", False, 8, "", "", "", True)
            ' WEB_DESCRIPTION, ID 342, uses the same name for both interfaces, unlike the web rows
            ' on either side of it.
            AddNewRow("WEB_DESCRIPTION", "WEB_DESCRIPTION", "Web Description", 60, False, "String", False, 8, "", "", "", True)
            ' The names differ: "WEB_DETAILS" for ODBC, "WEB_LONGDESCRIPTION" for SDO. MaxLength
            ' 1023 is the largest in the list; every other string row allows at most 60.
            AddNewRow("WEB_DETAILS", "WEB_LONGDESCRIPTION", "Web Long Description", 1023, False, "String", False, 8, "", "", "", True)
            ' The names differ: "WEB_IMAGE_FILE" for ODBC, "WEB_IMAGE" for SDO.
            AddNewRow("WEB_IMAGE_FILE", "WEB_IMAGE", "Web Image Filename", 60, False, "String", False, 8, "", "", "", True)
            ' WEB_PUBLISH, ID 345, uses the same name for both interfaces, while WEB_SPECIAL
            ' straight after it does not.
            AddNewRow("WEB_PUBLISH", "WEB_PUBLISH", "Web Publish", 2, False, "Boolean", False, 8, "", "", "", True)
            ' The names differ: "WEB_SPECIAL" for ODBC, "WEB_SPECIAL_OFFER" for SDO.
            AddNewRow("WEB_SPECIAL", "WEB_SPECIAL_OFFER", "Web Special Offer", 2, False, "Boolean", False, 8, "", "", "", True)
            ' This is the second row whose SageVersion is not 8; it passes 20, the highest value
            ' in the list. It is placed last, out of alphabetical order, so its ID is 347.
            AddNewRow("SUPP_UNIT_QTY", "SUPP_UNIT_QTY", "Supplementary Unit Quantity", 8, False, "Double", False, 20, "", "", "", True)
        End Sub
    End Class

End Class
