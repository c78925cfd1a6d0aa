Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PostalCodeWorldMexicoDesktop.frmPostalCodeWorldMexico
        End Sub

    End Class

End Namespace
