''' <summary>
''' Holds program-wide shared values: three dates, an integer, a Form2 array and a Boolean array.
''' </summary>
Module Module1
    Public TodayDate As Date
    Public ExpiryDate As Date
    Public SettlementDate As Date
    Public xyz As Integer
    Public Forms() As Form2
    Public Index1() As Boolean
End Module
