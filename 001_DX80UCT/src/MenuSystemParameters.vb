''' <summary>
''' Hosts a settings screen with a four-item horizontal menu over four pages that are stacked in one
''' container and shown one at a time. Load adds the pages to rwTable, builds the menu labels and
''' selects the first item. Each label's Tag holds the rwTable index of its page, and clicking a
''' label calls load_page with that index. The text of the selected label is kept in gLinkName so
''' that hover styling leaves the selected item alone.
''' </summary>
Public Class MenuSystemParameters

    ''' <summary>
    ''' Holds the text of the selected menu label, which is the key the hover handlers compare
    ''' against, so the four label texts must stay distinct.
    ''' </summary>
    Dim gLinkName As String = ""

    Public ReadOnly Property ReadRulesPage() As PgRegisterView
        Get
            ' Index 0 is the first page added in RWMaps_Load, and CType throws if the control in
            ' that slot is not a PgRegisterView.
            Return CType(rwTable.Controls(0), PgRegisterView)
        End Get
    End Property
    Public ReadOnly Property WriteRulesPage() As PgRegisterView
        Get
            Return CType(rwTable.Controls(1), PgRegisterView)
        End Get
    End Property

    'this subroutine simlated sub_sub_menu function
    Private Sub set_sub_menu()

        Dim i As Integer = 0

        'add a blank one for correct spacing later
        'get rid of a blank one from the designer tha corrects the size of table
        Dim tlbl As Label
        ' Builds one label per column in row 0, and the second loop reads each one back by its
        ' cell.
        For i = 0 To 3
            rwMapsMenuTbl.Controls.Add(New Label, i, 0)
        Next

        For i = 0 To 3
            tlbl = CType(rwMapsMenuTbl.GetControlFromPosition(i, 0), Label)
            tlbl.BackColor = Color.DimGray
            tlbl.ForeColor = Color.LightYellow
            tlbl.UseCompatibleTextRendering = True
            tlbl.Font = DroidFont.GetInstance(11, FontStyle.Regular)
            tlbl.Margin = New Padding(0, 0, 0, 0)
            tlbl.TextAlign = ContentAlignment.MiddleCenter
            tlbl.AutoSize = True
            ' The Tag equals the rwTable index of the matching page, so each caption below must
            ' line up with the add order in RWMaps_Load.
            tlbl.Tag = i
            If i = 0 Then
                tlbl.Text = " network "
            ElseIf i = 1 Then
                tlbl.Text = " polling configuration "
            ElseIf i = 2 Then
                tlbl.Text = " heartbeat configuration "
            ElseIf i = 3 Then
                tlbl.Text = " device health configuration "
            End If
            tlbl.Dock = DockStyle.Fill
            AddHandler tlbl.Click, AddressOf subItemClick
            AddHandler tlbl.MouseEnter, AddressOf subItemEnter
            AddHandler tlbl.MouseLeave, AddressOf subItemLeave
        Next

        ' Passing the first label as sender marks "network" as selected and shows page 0.
        subItemClick(rwMapsMenuTbl.GetControlFromPosition(0, 0), New System.EventArgs) 'declare view as network view
    End Sub

    Private Sub subItemClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim i As Integer = 0
        Dim tlbl As Label

        ' Every cell is reset first, so only the clicked label ends up highlighted, and the null
        ' check skips empty cells.
        For i = 0 To rwMapsMenuTbl.ColumnCount - 1

            'check empty cell
            tlbl = CType(rwMapsMenuTbl.GetControlFromPosition(i, 0), Label)

            If Not (tlbl Is Nothing) Then
                tlbl.BackColor = Color.DimGray
                tlbl.Font = DroidFont.GetInstance(11, FontStyle.Regular)
                tlbl.ForeColor = Color.LightYellow
                tlbl.Image = Nothing
            End If

        Next

        Refresh()

        gLinkName = sender.Text
        sender.Font = DroidFont.GetInstance(11, FontStyle.Regular)
        sender.BackColor = ColorTranslator.FromHtml("#ffc300")
        sender.ForeColor = ColorTranslator.FromHtml("#333333")
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_0
        'to reflect the change right away
        sender.Refresh()
        ' The six frames with 25 ms sleeps block the UI thread for about 125 ms, and each Refresh
        ' paints a frame before the next one replaces it.
        Threading.Thread.Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_1
        'to reflect the change right away
        sender.Refresh()
        Threading.Thread.Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_2
        'to reflect the change right away
        sender.Refresh()
        Threading.Thread.Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_3
        'to reflect the change right away
        sender.Refresh()
        Threading.Thread.Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_4
        'to reflect the change right away
        sender.Refresh()
        Threading.Thread.Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_5
        'to reflect the change right away
        sender.refresh()

        Refresh()
        ' For example, clicking " heartbeat configuration " (Tag 2) shows rwTable.Controls(2),
        ' which is the PgHeartbeatConfig page.
        load_page(Int(sender.Tag))
        'setfocus to something invisible
        frmMain.Panel3.Select()

    End Sub
    Private Sub SetAllFont(ByVal Page As Control)
        For Each c As Control In Page.Controls
            ' Each control gets the same size and style in the Droid face, and a failure on one
            ' control is swallowed so the rest are still converted.
            Try
                c.Font = DroidFont.GetInstance(c.Font.Size, c.Font.Style)
                If c.Controls.Count > 0 Then
                    SetAllFont(c)
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub
    Private Sub load_page(ByVal index As Integer)

        Dim i As Integer

        ' Hides pages up to the number of menu cells, and the bound check stops a menu with more
        ' cells than pages from indexing past rwTable.
        For i = 0 To rwMapsMenuTbl.Controls.Count - 1
            If i <= rwTable.Controls.Count - 1 Then rwTable.Controls(i).Visible = False
        Next
        ' An index outside rwTable throws here.
        rwTable.Controls(index).Visible = True

    End Sub
    Private Sub subItemEnter(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' The selected item keeps its highlight, so hover styling applies only to the other
            ' labels.
            If sender.Text <> gLinkName Then
                sender.BackColor = ColorTranslator.FromHtml("#ff9c1b")
                sender.ForeColor = ColorTranslator.FromHtml("#333333")
                sender.Font = DroidFont.GetInstance(11, FontStyle.Regular)
                sender.Image = My.Resources.banner_horizontal_menu_select_no_line
            End If
        Catch ex As Exception
            frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try
    End Sub
    Private Sub subItemLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.Text <> gLinkName Then
            sender.BackColor = Color.DimGray
            sender.ForeColor = Color.LightYellow
            sender.Font = DroidFont.GetInstance(11, FontStyle.Regular)
            sender.Image = Nothing
        End If
    End Sub
    Private Sub RWMaps_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'add all the pages dynamically at once to make the UI process quciker
            rwTable.Controls.Add(New PgNetworkSize)
            rwTable.Controls.Add(New PgPollingConfig)
            rwTable.Controls.Add(New PgHeartbeatConfig)
            rwTable.Controls.Add(New PgDeviceHealthConfig)

            Dim i As Integer

            For i = 0 To rwTable.Controls.Count - 1
                rwTable.Controls(i).Visible = False
            Next

            set_sub_menu()

            ' Runs after set_sub_menu, so the menu labels are converted along with the pages.
            Call SetAllFont(Me)
            load_page(0)

        Catch ex As Exception
            frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try


    End Sub
    Private Sub rwMapsMenuTbl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles rwMapsMenuTbl.Paint

    End Sub
End Class
