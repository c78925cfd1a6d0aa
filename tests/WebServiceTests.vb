''' <summary>
''' Process and Free License against the stand-in of stubs/, which refuses every key and issues none.
''' </summary>
Public Class WebServiceTests
    Inherits ProgramTest

    ''' <summary>Starts the stand-in from its own build folder and returns once it listens.</summary>
    Private Shared Function StartStandIn() As Diagnostics.Process
        ' The service's build sits beside the tests' build, so replacing the tests/bin part of
        ' this folder with stubs/bin finds it. This holds only while both projects build into
        ' matching paths.
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory.Replace(Path.Combine("tests", "bin"), Path.Combine("stubs", "bin"))
        Dim standIn As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(folder, "PostalCodeWorldMexicoStandIn.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until the listener has started, so the form's request cannot arrive
        ' before the port is open.
        Assert.StartsWith("Listening at ", standIn.StandardOutput.ReadLine())
        Return standIn
    End Function

    <Fact>
    Public Sub ProcessSavesTheKeyAndShowsTheRefusal()
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        form.txtLookup.Text = "06700"
        form.txtLicense.Text = "040000000000"
        Dim standIn As Diagnostics.Process = StartStandIn()
        Try
            ' The service answers CREDITSAVAILABLE 0 and a MESSAGE that repeats the key it
            ' received, which proves the key travelled in the request.
            form.btnProcess.PerformClick()
        Finally
            ' Kill runs even if the click throws, so no process stays bound to the port for later
            ' tests.
            standIn.Kill()
        End Try
        Assert.Equal("License key 040000000000 is not valid.", form.txtMessage.Text)
        Assert.Equal("0", form.txtCreditsAvailable.Text)
        Assert.Equal(form.txtMessage.Text, Messages.Last)
        ' The key is written to Settings.xml even though the service refuses it.
        Assert.Contains("<LICENSEKEY>040000000000</LICENSEKEY>", Settings())
        Assert.True(form.btnSubscribe.Visible)
    End Sub

    <Fact>
    Public Sub ProcessWithoutTheServiceReportsTheConnectionError()
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        form.txtLookup.Text = "06700"
        form.txtLicense.Text = "040000000000"
        ' No process listens here, so the request fails and the form reports the exception after
        ' "Process-", leaving the result boxes empty.
        form.btnProcess.PerformClick()
        Assert.StartsWith("Process-", Messages.Last)
        Assert.Equal("", form.txtMessage.Text)
    End Sub

    <Fact>
    Public Sub FreeLicenseShowsTheRefusalAndKeepsTheKey()
        WriteSettings("041234567890")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        Dim saved As String = Settings()
        OnDialog = Sub(dialog)
                       Dim freeLicense As frmFreeLicense = DirectCast(dialog, frmFreeLicense)
                       freeLicense.txtEmail.Text = "user@example.com"
                       freeLicense.btnSubmit.PerformClick()
                       freeLicense.Close()
                   End Sub
        Dim standIn As Diagnostics.Process = StartStandIn()
        Try
            Click(form, form.btnFreeLicense)
        Finally
            standIn.Kill()
        End Try
        ' The fault's faultstring becomes the exception message. Because the call throws before
        ' License_Key is assigned, neither the key nor the saved file changes.
        Assert.Equal("FreeLicense-No license is issued.", Messages.Last)
        Assert.Equal("041234567890", License_Key)
        Assert.Equal(saved, Settings())
    End Sub

End Class
