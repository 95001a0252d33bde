Public Enum SageDataType
   Empty = 0
   [Object] = 1
   DBNull = 2
   [Boolean] = 3
   [Char] = 4
   [SByte] = 5
   [Byte] = 6
   Int16 = 7
   UInt16 = 8
   Int32 = 9
   UInt32 = 10
   Int64 = 11
   UInt64 = 12
   [Single] = 13
   [Double] = 14
   [Decimal] = 15
   DateTime = 16
   ''' <summary>
   ''' System.TypeCode.String is 18, so casting it here gives Date, not String.
   ''' </summary>
   [String] = 17

   ' our own addition for MS Access, Otherwise we can't set Access columns to identify Dates 
   [Date] = 18
End Enum
