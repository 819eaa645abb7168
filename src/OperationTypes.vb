''' <summary>
''' Named only in IOperations' signatures; nothing in this code gives them members.
''' </summary>
Public Class ImplicitInfo
End Class

Public Class IntegralStr
End Class
