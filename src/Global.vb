Module [Global]

    Public License_Key As String

    ''' <summary>
    ''' Writes License_Key to Settings.xml in the working directory, in the layout that the main
    ''' form's Setting() reads: first table, first row, column LICENSEKEY.
    ''' </summary>
    Public Sub SaveSetting()
        Using ds As New DataSet
            ds.Tables.Add("Table").Columns.Add("LICENSEKEY")
            ds.Tables(0).Rows.Add(License_Key)
            ds.WriteXml("Settings.xml")
        End Using
    End Sub

    Public Function IsConnectionAvailable() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

End Module
