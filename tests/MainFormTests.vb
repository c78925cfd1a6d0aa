''' <summary>
''' Drives the main form through its buttons without any web service and checks what it shows, which
''' message boxes appear, and what Settings.xml holds afterwards. Each test writes Settings.xml, or
''' leaves it out, before StartProgram, since the form loads the key when it starts. The base
''' class's timer answers message boxes with Reply and records their text in Messages, so
''' Messages.Last is the latest prompt. OnDialog handles the program's own dialogs. Toolbar buttons
''' go through Click, plain buttons through PerformClick.
''' </summary>
Public Class MainFormTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartShowsTheSavedKeyAndSubscribe()
        WriteSettings("041234567890")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        Assert.Equal("041234567890", form.txtLicense.Text)
        ' A saved key makes Subscribe visible; with an empty key it is hidden, as the next test
        ' checks.
        Assert.True(form.btnSubscribe.Visible)
    End Sub

    <Fact>
    Public Sub StartWithoutAKeyHidesSubscribe()
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        Assert.True(form.Visible)
        Assert.Equal("", form.txtLicense.Text)
        Assert.False(form.btnSubscribe.Visible)
    End Sub

    <Fact>
    Public Sub StartWithoutSettingsTellsAndCloses()
        ' Without Settings.xml the form shows the message and closes itself before these asserts
        ' run.
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        Assert.Equal("Not able to locate settings.xml. The system will close automatically.", Messages.Last)
        Assert.False(form.Visible)
    End Sub

    ''' <summary>
    ''' Each row fails a different check before any web call. The two "Invalid license key" messages
    ''' differ in their final period, so they come from separate checks.
    ''' </summary>
    <Theory>
    <InlineData("", "06700", "Please enter license key.")>
    <InlineData("04123456789", "06700", "Invalid license key.")>
    <InlineData("991234567890", "06700", "Invalid license key")>
    <InlineData("041234567890", " ", "Postal code cannot be empty.")>
    Public Sub ProcessChecksKeyAndPostalCodeBeforeSaving(ByVal key As String, ByVal postalCode As String, ByVal message As String)
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        form.txtLicense.Text = key
        form.txtLookup.Text = postalCode
        form.btnProcess.PerformClick()
        Assert.Equal(message, Messages.Last)
        ' The exact unindented text that WriteSettings wrote. A save through SaveSetting's
        ' DataSet.WriteXml would not reproduce it, so this proves nothing was saved.
        Assert.Equal("<NewDataSet><Table><LICENSEKEY></LICENSEKEY></Table></NewDataSet>", Settings())
    End Sub

    <Fact>
    Public Sub ClearEmptiesEveryBox()
        WriteSettings("041234567890")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        ' Every TextBox in both group boxes is set to "x", so Clear must empty each one.
        Dim boxes As TextBox() = form.GroupBox2.Controls.OfType(Of TextBox).Concat(form.GroupBox3.Controls.OfType(Of TextBox)).ToArray
        For Each box As TextBox In boxes
            box.Text = "x"
        Next
        form.btnClear.PerformClick()
        Assert.All(boxes, Sub(box) Assert.Equal("", box.Text))
    End Sub

    <Fact>
    Public Sub ExitAsksAndClosesOnYesOnly()
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        ' After No the form must stay visible; after Yes it must be disposed, which closing a form
        ' shown with Show() does.
        Reply = DialogResult.No
        Click(form, form.btnExit)
        Assert.Equal("Do you want to Exit?", Messages.Last)
        Assert.True(form.Visible)
        Reply = DialogResult.Yes
        Click(form, form.btnExit)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndClosesOnOK()
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        Dim about As frmAbout = Nothing
        ' The About box is modal, so this handler runs through BeginInvoke inside its message
        ' loop. Pressing OK ends it and lets Click return.
        OnDialog = Sub(dialog)
                       about = DirectCast(dialog, frmAbout)
                       about.btnOK.PerformClick()
                   End Sub
        Click(form, form.btnAbout)
        Assert.StartsWith("Version ", about.lblVersion.Text)
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub FreeLicenseWithoutAnEmailAsksForOne()
        WriteSettings("")
        Dim form As frmPostalCodeWorldMexico = StartProgram()
        ' Submit with an empty e-mail returns without closing, so the handler closes the dialog
        ' itself; otherwise the watcher would close it after ten seconds and record "Left open".
        OnDialog = Sub(dialog)
                       DirectCast(dialog, frmFreeLicense).btnSubmit.PerformClick()
                       dialog.Close()
                   End Sub
        Click(form, form.btnFreeLicense)
        Assert.Equal("E-mail cannot be empty.", Messages.Last)
    End Sub

End Class
