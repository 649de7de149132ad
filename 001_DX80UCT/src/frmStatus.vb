''' <summary>
''' Lists the shared glstMsgs messages in lstStatus, and RefreshList rebuilds the box from scratch
''' on load, on Refresh and after a clear. If glstMsgs is Nothing the box stays empty. An exception
''' while loading appears as an "ERROR : Loading List" entry instead of being raised. Clear empties
''' the shared list only while chkConfirm is ticked, then unticks it, so each later clear needs a
''' fresh confirmation.
''' </summary>
Public Class frmStatus

    Private Sub frmStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Load the status

        RefreshList()

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

        RefreshList()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Me.Close()

    End Sub

    Private Sub RefreshList()

        'Refresh the contents of the lst box

        Try

            lstStatus.Items.Clear()

            If Not glstMsgs Is Nothing Then

                Dim msg As String

                For Each msg In glstMsgs

                    lstStatus.Items.Add(msg)

                Next

            End If

        Catch ex As Exception

            lstStatus.Items.Add("ERROR : Loading List : " & ex.Message)

        End Try

    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click

        'Clear the list if the button is confirmed

        If chkConfirm.Checked = True Then

            glstMsgs.Clear()
            chkConfirm.Checked = False    'Reset the flag
            RefreshList()

        End If

    End Sub
End Class
