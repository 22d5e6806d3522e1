Imports System.IO
Imports System.Reflection

Public Class StartTests

    <Fact>
    Public Sub StartedAsUsersStartIt_EndsAtTheLicenceCheck()
        Dim empty As String = MainForm.NewFolder()

        ' The real program runs in a child process with an empty folder as its working directory.
        Dim exitCode As Integer = ChildProcess.RunMono("""" & Path.Combine(MainForm.OutputFolder, "BodyGuard.exe") & """", empty)

        ' It must end with code 0 and write no settings file, so it stops at the licence check
        ' before any settings are saved.
        Assert.Equal(0, exitCode)
        Assert.False(File.Exists(Path.Combine(empty, "BodyGuardConfig.txt")))
    End Sub

    <Fact>
    Public Sub LicenceCheck_RefusesTheKeyLoadGives()
        ' ValidateActivationCode and its ValidateLicense method are not public, so both are
        ' reached through reflection.
        Dim check As Object = Activator.CreateInstance(GetType(Global.BodyGuard.BodyGuard.frmBodyGuardMain).Assembly.GetType("BodyGuard.ValidateActivationCode"))

        Dim licensed As Object = check.GetType().GetMethod("ValidateLicense", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(check, New Object() {"XXXXX-XXXXX-XXXXX-XXXXX-XXXXXXXXX"})

        Assert.False(CBool(licensed))
    End Sub

End Class
