Public Class frmFreeLicense

    ''' <summary>
    ''' Asks the web service for a free license key, saves it and closes, so that the main form
    ''' shows it.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click

        If txtEmail.Text.Trim = "" Then
            MsgBox("E-mail cannot be empty.", MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
            Exit Sub
        End If

        Dim objPostalCodeWorld As New PostalCodeWorldMexico_WebService.PostalCodeWorldMexico_WebService

        Try
            License_Key = objPostalCodeWorld.FreeLicense_Mexico(txtEmail.Text)
            [Global].SaveSetting()
            MsgBox("Your free license key is " & License_Key, MsgBoxStyle.Information, "PostalCodeWorld Message")
            Me.Close()

        Catch ex As Exception
            MsgBox("FreeLicense-" & ex.Message, MsgBoxStyle.Exclamation, "PostalCodeWorld Message")
        End Try

    End Sub

End Class
