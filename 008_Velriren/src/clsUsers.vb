' Plain data record for one user: identifiers, names, last access time, and country code with its
' description.
Imports Microsoft.VisualBasic

Public Class clsUsers
    Public Name As String
    Public UID As Long
    Public ID As String
    Public FirstName As String
    Public LastName As String
    Public LastAccess As Date
    Public CountryCode As Integer
    Public CountryDescription As String
    Public Sub New()

    End Sub
End Class
