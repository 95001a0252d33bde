Imports System.Xml

''' <summary>
''' Reads a field-map XML file once, in the constructor, into public name-to-field tables and table
''' and key names for customers, orders and order items.
''' </summary>
Public Class ImportFieldMap
    Private FieldMap As XmlDocument
    Private CustomerNode As XmlNode
    Private OrderNode As XmlNode
    Private ItemsNode As XmlNode

    ''' <summary>
    ''' Each table maps a Name attribute to its DataBaseField attribute. Hashtable.Add throws on a
    ''' duplicate Name within one section.
    ''' </summary>
    Public Customers As New Hashtable
    Public Orders As New Hashtable
    Public OrderItems As New Hashtable

    Public DbCustTbl As String = ""
    Public DbCustTblCustID As String = ""
    Public DbOrdTbl As String = ""
    Public DbOrdTblCustID As String = ""
    Public DbOrdTblOrderID As String = ""
    Public DbOrdTblFlagField As String = ""
    Public DbUpdateTbl As String = ""
    Public DbItemsTbl As String = ""
    Public DbItemsTblOrderID As String = ""

    Public Sub New(ByVal FilePath As String)
        FieldMap = New XmlDocument
        FieldMap.Load(FilePath)

        ' Each section is the first element with that exact tag in document order, so "Order" does
        ' not match "OrderItems". A missing tag yields Nothing and a later NullReferenceException.
        OrderNode = FieldMap.GetElementsByTagName("Order").Item(0)
        CustomerNode = FieldMap.GetElementsByTagName("Customer").Item(0)
        ItemsNode = FieldMap.GetElementsByTagName("OrderItems").Item(0)

        ' Fields are read from the children of the section's first child node. Non-element
        ' children such as comments are skipped.
        For Each TableNode As XmlNode In CustomerNode.ChildNodes(0).ChildNodes
            If TableNode.NodeType = XmlNodeType.Element Then
                Customers.Add(TableNode.Attributes("Name").Value, TableNode.Attributes("DataBaseField").Value)
            End If
        Next
        ' Each required attribute is read directly, so a missing attribute throws a
        ' NullReferenceException.
        DbCustTbl = CustomerNode.Attributes("Table").Value
        DbCustTblCustID = CustomerNode.Attributes("CustomerIDField").Value

        For Each TableNode As XmlNode In OrderNode.ChildNodes(0).ChildNodes
            If TableNode.NodeType = XmlNodeType.Element Then
                Orders.Add(TableNode.Attributes("Name").Value, TableNode.Attributes("DataBaseField").Value)
            End If
        Next
        DbOrdTbl = OrderNode.Attributes("Table").Value
        DbOrdTblCustID = OrderNode.Attributes("CustomerIDField").Value
        DbOrdTblOrderID = OrderNode.Attributes("OrderIDField").Value
        DbOrdTblFlagField = OrderNode.Attributes("FlagField").Value
        DbUpdateTbl = OrderNode.Attributes("UpdateTable").Value

        For Each TableNode As XmlNode In ItemsNode.ChildNodes(0).ChildNodes
            If TableNode.NodeType = XmlNodeType.Element Then
                OrderItems.Add(TableNode.Attributes("Name").Value, TableNode.Attributes("DataBaseField").Value)
            End If
        Next
        DbItemsTbl = ItemsNode.Attributes("Table").Value
        DbItemsTblOrderID = ItemsNode.Attributes("OrderIDField").Value

    End Sub

End Class
