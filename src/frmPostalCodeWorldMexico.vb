' Form that looks up a Mexican postal code through a web service proxy and shows each returned
' field in its own text box. On load it warns if no connection is available, reads the license key
' from Settings.xml into the shared License_Key value and closes itself if that fails. CheckPanel
' then copies License_Key into the license box and shows the second toolbar button only when a key
' exists. The process button validates the inputs and saves the key before Process runs the query,
' so the key is stored even when the lookup fails.
Partial Public Class frmPostalCodeWorldMexico
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The connection check only warns and loading continues, but a False from Setting closes the
    ''' form before CheckPanel runs.
    ''' </summary>
    Private Sub frmPostalCodeWorldMexico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not IsConnectionAvailable() Then
            MsgBox("Your internet connection is not available. Please connect before perform search.", MsgBoxStyle.Exclamation, "SymeZa Message")
        End If

        If Not Setting() Then Me.Close() : Exit Sub

        CheckPanel()

    End Sub

    ''' <summary>
    ''' Overwrites whatever is typed in the license box with License_Key, so unsaved edits are lost
    ''' on every Activated event; Buttons(1) is the second toolbar button.
    ''' </summary>
    Private Sub CheckPanel()

        txtLicense.Text = License_Key

        If License_Key = "" Then
            ToolBar1.Buttons(1).Visible = False
        Else
            ToolBar1.Buttons(1).Visible = True
        End If

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        ' Cases match the button caption text, so each caption must stay equal to its Case string.
        Select Case e.Button.Text

            Case "Free License"

                Dim frmFreeLicense As New frmFreeLicense
                frmFreeLicense.Owner = Me
                frmFreeLicense.ShowDialog(Me)
                ' Mono raises no Activated when a dialog closes, so the new key is shown here.
                CheckPanel()
                frmFreeLicense = Nothing

            Case "Subscribe"

                ' Opens the subscription page in the default browser with the current key appended
                ' to the query string.
                System.Diagnostics.Process.Start("http://www.symeza.example/subscribe.aspx?packageid=4&license=" & License_Key)

            Case "About"
                Dim frmAbout As New frmAbout
                frmAbout.Owner = Me
                frmAbout.ShowDialog(Me)
                frmAbout = Nothing

            Case "Exit"
                If MsgBox("Do you want to Exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Confirm") = vbYes Then
                    Me.Close()
                End If

        End Select

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' License_Key itself is not cleared, so the next CheckPanel call refills the license box.
        txtCityName.Text = ""
        txtColonyName.Text = ""
        txtCreditsAvailable.Text = ""
        txtDayLightSaving.Text = ""
        txtLatitude.Text = ""
        txtLicense.Text = ""
        txtLongitude.Text = ""
        txtLookup.Text = ""
        txtMessage.Text = ""
        txtNewAreaCode.Text = ""
        txtOldAreaCode.Text = ""
        txtPostalCode.Text = ""
        txtStateABBR.Text = ""
        txtStateName.Text = ""
        txtTimeZone.Text = ""

    End Sub

    Private Sub btnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcess.Click

        ' The checks run in order: empty key, trimmed length under 12, wrong two-character prefix,
        ' empty lookup. A key of "04ABC" trims to length 5 and stops at the second check.
        If txtLicense.Text = "" Then
            MsgBox("Please enter license key.", MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            Exit Sub
        End If

        If txtLicense.Text.Trim.Length < 12 Then
            MsgBox("Invalid license key.", MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            Exit Sub
        End If

        ' Substring cannot throw here, because the previous check already guarantees at least 12
        ' characters. The text is untrimmed, so a key with a leading space fails this prefix test.
        If txtLicense.Text.Substring(0, 2) <> "04" Then
            MsgBox("Invalid license key", MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            Exit Sub
        End If

        If txtLookup.Text.Trim = "" Then
            MsgBox("Postal code cannot be empty.", MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            Exit Sub
        End If

        SaveSetting()
        Process()
        ' Mono raises no Activated when the message box closes, so Subscribe is shown here.
        CheckPanel()

    End Sub

    Private Sub SaveSetting()

        Try
            ' The shared key is updated first so that [Global].SaveSetting and CheckPanel see the
            ' new value. Errors are only reported, so Process still runs.
            License_Key = txtLicense.Text

            [Global].SaveSetting()

        Catch ex As Exception
            MsgBox("SaveSetting-" & ex.Message, MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
        End Try


    End Sub

    Private Sub Process()

        ' A new proxy is created for each lookup, and the untrimmed lookup text is sent.
        Dim objPostalCodeWorld As New PostalCodeWorldMexico_WebService.PostalCodeWorldMexico_WebService
        Dim objQuery As PostalCodeWorldMexico_WebService.POSTALCODEWORLD_MEXICO

        Try
            objQuery = objPostalCodeWorld.PostalCodeWorld_Mexico(txtLookup.Text, txtLicense.Text)

            txtCreditsAvailable.Text = objQuery.CREDITSAVAILABLE
            txtMessage.Text = objQuery.MESSAGE
            txtCityName.Text = objQuery.CITY_NAME
            txtColonyName.Text = objQuery.COLONY_NAME
            txtNewAreaCode.Text = objQuery.NEW_AREA_CODE
            txtOldAreaCode.Text = objQuery.OLD_AREA_CODE
            txtDayLightSaving.Text = objQuery.DAY_LIGHT_SAVING
            txtPostalCode.Text = objQuery.POSTAL_CODE
            txtStateABBR.Text = objQuery.STATE_ABBR
            txtLatitude.Text = objQuery.LATITUDE
            txtLongitude.Text = objQuery.LONGITUDE
            txtStateName.Text = objQuery.STATE_NAME
            txtTimeZone.Text = objQuery.TIME_ZONE


            ' A non-empty message takes precedence over the credit warnings. Otherwise credits of
            ' "5" show the low-credit note, "0" shows the no-credit note, and "11" or negative
            ' values show nothing. Non-numeric credits make CDbl throw, which the handler below
            ' reports.
            If objQuery.MESSAGE <> "" Then
                MsgBox(objQuery.MESSAGE, MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            ElseIf CDbl(objQuery.CREDITSAVAILABLE) <= 10 And CDbl(objQuery.CREDITSAVAILABLE) > 0 Then
                MsgBox("You have less than 10 credits available in your free license account. Please click subcribe button to get more credits", MsgBoxStyle.Information, "PostalCodeWorld Message")
            ElseIf CDbl(objQuery.CREDITSAVAILABLE) = 0 Then
                MsgBox("You have no credit to perform query. Please click subcribe button to get more credits", MsgBoxStyle.Information, "PostalCodeWorld Message")
            End If

        Catch ex As Exception
            MsgBox("Process-" & ex.Message, MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
        End Try

    End Sub

    Private Sub frmPostalCodeWorldMexico_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CheckPanel()
    End Sub

    ''' <summary>
    ''' Settings.xml is resolved against the current working directory. A missing table, row or
    ''' LICENSEKEY column throws, which returns False and closes the form. The dataset is disposed
    ''' in every case.
    ''' </summary>
    Private Function Setting() As Boolean
        Dim ds As New DataSet
        Try
            If System.IO.File.Exists("Settings.xml") Then
                ' With the resolver set to Nothing, the reader does not fetch external resources
                ' referenced by the file.
                Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create("Settings.xml", New System.Xml.XmlReaderSettings With {.XmlResolver = Nothing})
                    ds.ReadXml(reader)
                End Using
                License_Key = ds.Tables(0).Rows(0).Item("LICENSEKEY")
                Setting = True
            Else
                MsgBox("Not able to locate settings.xml. The system will close automatically.", MsgBoxStyle.Critical, "PostalCodeWorld Message")
                Setting = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            Setting = False
        Finally
            ds.Dispose()
        End Try
    End Function

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Opens the home page in the default browser.
        System.Diagnostics.Process.Start("http://www.symeza.example")
    End Sub

End Class
