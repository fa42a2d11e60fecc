''' <summary>
''' Holds one person's name, age, three phone numbers and home and work addresses, all as plain
''' strings; Add_Contact fills it and Print writes four lines from it.
''' </summary>
Public Class Contact
    Public first_name As String
    Public middle_name As String
    Public last_name As String
    Public age As String
    Public mobile_phone As String
    Public home_phone As String
    Public work_phone As String
    Public home_street As String
    Public home_city As String
    Public home_state As String
    Public home_zip As String
    Public work_street As String
    Public work_city As String
    Public work_state As String
    Public work_zip As String
End Class
