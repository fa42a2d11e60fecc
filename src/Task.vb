''' <summary>
''' Plain mutable record holding name, description, text priority and a Date.
''' </summary>
Public Class Task
    Public name As String
    Public description As String
    Public priority As String
    Public time As Date
End Class
