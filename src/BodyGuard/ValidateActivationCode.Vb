Imports BodyGuard.BodyGuard
Namespace Global.BodyGuard
	Public Class ValidateActivationCode

		Private Function IsTrue(ByVal nVal1 As Integer, ByVal nVal2 As Integer) As Boolean
			If (nVal1 And nVal2) = nVal1 Or (nVal1 And nVal2) = nVal2 Then
				IsTrue = True
			Else
				IsTrue = False
			End If
		End Function

		Friend Function ValidateLicense(ByVal TrialLicenseKey As String) As Boolean
			'Status variables
			Dim Status As Integer
			Dim ValidationMessage As String 'Variable to store Validation message.
			Dim retVal As Boolean = False
			' Create instace of License Manager.
			Dim objLicMgr As New IsLicenseDotNet.IsLicenseMgrClass

			'Initialize Object.
			'Creation of Component with following 6 parameters
			objLicMgr.Initialize(2, "BodyGuard Trial", 1, 7, "LICENSE_PASSWORD_PLACEHOLDER", "{00000000-0000-0000-0000-000000000000}")

			ValidationMessage = objLicMgr.ValidateLicense(TrialLicenseKey)
			'Get Status of License.
			Status = objLicMgr.GetStatus
			If IsTrue(Status, 8) Or IsTrue(Status, 16) Or IsTrue(Status, 32) Or IsTrue(Status, 256) Or IsTrue(Status, 128) Then
				'If license is tempered, is in Locked list or Invalid Application ID-Invalid number or deleted triggers.
				MessageBox.Show(ValidationMessage)
				retVal = False

			ElseIf IsTrue(Status, 4) Then
				'System date is changed.
				If IsTrue(Status, 64) Then
					'If Current date is less than last validated date.
					MessageBox.Show(ValidationMessage)
					retVal = False

				Else
					'Else validate date.
					MessageBox.Show(ValidationMessage)
					retVal = True
				End If
			ElseIf IsTrue(Status, 2) Then
				' If License is valid.
				retVal = True
			End If
			'If license is 'Valid But Not Activated' or 'Expired' or 'Deactivated'.
			Return (retVal)
		End Function

	End Class
End Namespace
