' Builds a six-entry horizontal label menu and stacks six page controls in rwTable, showing one
' page at a time. On load the pages are added in an order that the page constants and the label
' Tags depend on. After that they are all hidden, the menu is built, fonts are replaced
' recursively, and the parameters page is shown. Clicking a label resets every label's style and
' records its text in gLinkName. It then plays a short frame animation and shows the page whose
' index is the label's Tag. The hover handlers restyle only labels whose text differs from
' gLinkName, and the read-only properties hand the pages out by index.
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread

Public Class MenuDeviceConfig

    ''' <summary>
    ''' These values are positions in rwTable.Controls, so they must follow the Add order in
    ''' RWMaps_Load.
    ''' </summary>
    Private Const DEVICE_PARAMS_PAGE = 0
    Private Const DEVICE_INFO_PAGE = 1
    Private Const DEVICE_RESTORE_PAGE = 2
    Private Const SITE_SURVEY_PAGE = 3
    Private Const LOAD_SAVE_PAGE = 4
    Private Const NETWORK_FORMATION = 5

    'Global Variables
    Private gLinkName As String = ""

    '***************************************************************************************************************************************************************************
    Public ReadOnly Property DeviceParametersPage() As PgDeviceParameters
        Get
            ' Item returns a plain Control; the implicit cast to the page type fails if the page
            ' order changes.
            DeviceParametersPage = Me.rwTable.Controls.Item(DEVICE_PARAMS_PAGE)
        End Get
    End Property
    Public ReadOnly Property NetworkFormationPage() As PgNetworkFormation
        Get
            NetworkFormationPage = Me.rwTable.Controls.Item(NETWORK_FORMATION)
        End Get
    End Property

    Public ReadOnly Property LoadSavePage() As PgLoadSave
        Get
            LoadSavePage = Me.rwTable.Controls.Item(LOAD_SAVE_PAGE)
        End Get
    End Property

    Private Sub set_sub_menu()
        Dim x As Integer = 0
        Dim tlbl As Label
        ' Six labels fill row 0, columns 0 to 5; the next loop fetches each one back by its
        ' position.
        For x = 0 To 5
            'add item to table
            rwMapsMenuTbl.Controls.Add(New Label, x, 0)
        Next

        For x = 0 To 5
            tlbl = rwMapsMenuTbl.GetControlFromPosition(x, 0)
            tlbl.BackColor = Color.DimGray
            tlbl.ForeColor = Color.LightYellow
            tlbl.UseCompatibleTextRendering = True
            tlbl.Font = DroidFont.GetInstance(11)
            tlbl.Margin = New Padding(0, 0, 0, 0)
            tlbl.TextAlign = ContentAlignment.MiddleCenter
            tlbl.AutoSize = True
            ' The column index stored in Tag is what subItemClick passes to load_page, so menu
            ' order must match page order.
            tlbl.Tag = x

            If x = 0 Then tlbl.Text = " device parameters "
            If x = 1 Then tlbl.Text = " device information "
            If x = 2 Then tlbl.Text = " device restore "
            If x = 3 Then tlbl.Text = " site survey "
            If x = 4 Then tlbl.Text = " load/save "
            If x = 5 Then tlbl.Text = " network formation "

            tlbl.Dock = DockStyle.Fill

            AddHandler tlbl.Click, AddressOf subItemClick
            AddHandler tlbl.MouseEnter, AddressOf subItemEnter
            AddHandler tlbl.MouseLeave, AddressOf subItemLeave
        Next
        ' A simulated click on the first label selects it and shows page 0 before the user does
        ' anything.
        subItemClick(rwMapsMenuTbl.GetControlFromPosition(0, 0), New EventArgs)
    End Sub
    Private Sub subItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim x As Integer = 0
        Dim tlbl As Label
        'Delink any previously clicked items
        For x = 0 To rwMapsMenuTbl.ColumnCount - 1
            ' Every column is reset, and the null check skips cells with no label, so only the
            ' clicked label keeps the highlight.
            tlbl = rwMapsMenuTbl.GetControlFromPosition(x, 0)
            If Not tlbl Is Nothing Then
                tlbl.BackColor = Color.DimGray
                tlbl.Font = DroidFont.GetInstance(11)
                tlbl.ForeColor = Color.LightYellow
                tlbl.Image = Nothing
            End If
        Next
        Me.Refresh()
        ' Selection is remembered by text, so the hover handlers would treat two labels with the
        ' same caption as both selected.
        gLinkName = sender.Text
        sender.Font = DroidFont.GetInstance(11)
        sender.BackColor = ColorTranslator.FromHtml("#ffc300") 'Dark Yellow
        sender.ForeColor = ColorTranslator.FromHtml("#333333")
        ' Each frame is painted at once by Refresh and held for 25 ms with Sleep on the UI thread,
        ' so a click blocks for about 125 ms.
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_0
        sender.Refresh()                    'We need this for the anmation to work
        Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_1
        sender.Refresh()                    'We need this for the anmation to work
        Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_2
        sender.Refresh()                    'We need this for the anmation to work
        Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_3
        sender.Refresh()                    'We need this for the anmation to work
        Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_4
        sender.Refresh()                    'We need this for the anmation to work
        Sleep(25)
        sender.Image = My.Resources.banner_horizontal_menu_select_ivory_5
        sender.refresh()                    'We need this for the anmation to work
        Me.Refresh()
        load_page(sender.Tag)

        ' Focus moves to a panel on frmMain after the page switch.
        frmMain.Panel3.Select()
    End Sub
    Private Sub SetAllFont(ByVal Page As Control)
        For Each c As Control In Page.Controls
            Try
                ' Each control gets a DroidFont of the same size and style, and containers are
                ' visited recursively. A failure on one control skips it and its children but
                ' continues with its siblings.
                c.Font = DroidFont.GetInstance(c.Font.Size, c.Font.Style)

                If c.Controls.Count > 0 Then
                    SetAllFont(c)
                End If
            Catch ex As Exception
                'do nothing.
            End Try

        Next
    End Sub
    Private Sub load_page(ByVal index As Integer)
        Dim x As Integer = 0
        ' The loop runs once per menu label but only hides existing pages, so hiding covers the
        ' smaller of the two counts. An index past the last page throws on the next line.
        For x = 0 To rwMapsMenuTbl.Controls.Count - 1
            If x <= rwTable.Controls.Count - 1 Then
                rwTable.Controls(x).Visible = False
            End If

        Next
        rwTable.Controls(index).Visible = True
    End Sub
    Private Sub subItemEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Leaving the selected label alone keeps its highlight and animation frame from being
            ' overwritten while hovering.
            If sender.Text <> gLinkName Then
                sender.BackColor = ColorTranslator.FromHtml("#ff9c1b")
                sender.ForeColor = ColorTranslator.FromHtml("#333333")
                sender.Font = DroidFont.GetInstance(11)
                sender.Image = My.Resources.banner_horizontal_menu_select_no_line
            End If
        Catch ex As Exception
            Call frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try

    End Sub
    Private Sub subItemLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The same text check restores the default style only for labels that are not selected.
        If sender.Text <> gLinkName Then
            sender.BackColor = Color.DimGray
            sender.ForeColor = Color.LightYellow
            sender.Font = DroidFont.GetInstance(11)
            sender.Image = Nothing
        End If
    End Sub
    Private Sub RWMaps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Create each of the pages and add to the table.  Hide all but the first page

        Try
            ' The order of these Add calls fixes the page indexes used by the constants and the
            ' label Tags.
            rwTable.Controls.Add(New PgDeviceParameters)
            rwTable.Controls.Add(New PgDeviceInformation)
            rwTable.Controls.Add(New PgDeviceRestore)
            rwTable.Controls.Add(New PgSiteSurvey)
            rwTable.Controls.Add(New PgLoadSave)
            rwTable.Controls.Add(New PgNetworkFormation)

            Dim x As Integer = 0
            For x = 0 To rwTable.Controls.Count - 1
                rwTable.Controls(x).Visible = False
            Next
            ' set_sub_menu already shows page 0 through its simulated click, so the load_page call
            ' below repeats that.
            Call set_sub_menu()
            ' Running after the pages and labels exist lets the font pass reach every control
            ' created above.
            Call SetAllFont(Me)
            load_page(DEVICE_PARAMS_PAGE) 'show first page as default
        Catch ex As Exception
            Call frmMain.CommsErr(ex.Message, "DX80 UCT ERROR")
        End Try

    End Sub

    Private Sub rwMapsMenuTbl_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles rwMapsMenuTbl.Paint
    End Sub
End Class
