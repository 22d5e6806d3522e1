' Stand-in for the third-party IsLicenseDotNet licence manager, a COM component that can't be had
' here. It always refuses: whatever the key, setting or date, the licence reads as valid but not
' activated, and no key is ever accepted.
Public Class IsLicenseMgrClass

    ' Status 1 has none of the bits that ValidateActivationCode reads as valid (2), date changed (4),
    ' tampered or locked (8 to 256), so the caller takes it as 'valid but not activated'.
    Private Const StatusNotActivated As Integer = 1

    Private stgProductName As String = ""

    Public Sub Initialize(ByVal iLicenseType As Integer, ByVal stgProduct As String, ByVal iVersion As Integer, ByVal iTrialDays As Integer, ByVal stgPassword As String, ByVal stgApplicationId As String)
        stgProductName = stgProduct
    End Sub

    Public Function ValidateLicense(ByVal stgLicenseKey As String) As String
        Return stgProductName & " is not activated."
    End Function

    Public Function GetStatus() As Integer
        Return StatusNotActivated
    End Function

End Class
