''' <summary>
''' Help page: opens the help documents that My.Resources holds, each written to a temporary file
''' first.
''' </summary>
Public Class PgHelp

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        OpenDocument(My.Resources._140628_HelpFile, "DX80_UCT_Help.pdf")
    End Sub

    Private Sub btnUserConfigHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserConfigHelp.Click
        OpenDocument(My.Resources._140628UserConfigHelpFile, "DX80_UCT_User_Configuration_Help.pdf")
    End Sub

    ''' <summary>Writes the document to the temporary folder and opens it with its viewer.</summary>
    Friend Function OpenDocument(ByVal doc As Byte(), ByVal sName As String) As String
        Dim sPath As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), sName)
        Try
            System.IO.File.WriteAllBytes(sPath, doc)
            frmMain.OpenAddress(sPath)
        Catch ex As Exception
            frmMain.CommsErr("The document could not be opened: " & sPath & Environment.NewLine & ex.Message, "DX80 UCT ERROR")
        End Try
        Return sPath
    End Function

End Class
