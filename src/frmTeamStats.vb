' Shows team statistics in three grids (batting, pitching and fielding), all bound to one
' StatViewCollection that is rebuilt from the filter control's current filter on load and on every
' FilterChanged event. Load gives the filter the database connection, shows the batting panel,
' turns on ShowNulls, refreshes, and wires every report menu item to ContextMenuItemClick. Each
' item's Tag holds a report file name, which opens that report in a viewer hosted by the child
' form manager. mChildFormManager is used both there and on closing, so the manager has to be
' assigned through the ChildFormManager property before either happens.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class frmTeamStats
    Inherits System.Windows.Forms.Form
    Implements IChildForm

    Friend WithEvents PitchingGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents FieldingGridView As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents PitchingNameCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnReports As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents cmTeamStats As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents cmiTeamStats As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem

    ''' <summary>
    ''' Replaced by a new instance on every refresh, and shared as the data source of all three
    ''' grids.
    ''' </summary>
    Private mStats As StatViewCollection
    ''' <summary>
    ''' Assigned only through the ChildFormManager property; it removes this form from the manager's
    ''' list on close and hosts the report viewers opened from the menu.
    ''' </summary>
    Private mChildFormManager As ChildFormManager

    Private Sub frmTeamStats_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        mChildFormManager.RemoveFormFromList(Me)
    End Sub

    Private Sub frmTeamStats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The connection is assigned before ShowFilter is called, so the filter already has it
        ' when it is shown.
        Filter1.DBConn = DBConnection
        Filter1.ShowFilter()

        ShowDataGridPanel(btnBatting)

        ' Set before the first RefreshData so that the initial query already runs with ShowNulls
        ' on.
        Filter1.StatViewFilter.ShowNulls = True
        RefreshData()

        ' The typed loop variable converts each entry of cmiTeamStats.Items to
        ' KryptonContextMenuItem, so every entry is expected to be of that type; the handlers are
        ' attached here, once per load.
        For Each lTempItem As KryptonContextMenuItem In cmiTeamStats.Items
            AddHandler lTempItem.Click, AddressOf ContextMenuItemClick
        Next
    End Sub


    Private Sub ContextMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lReportFileName As String = CStr(DirectCast(sender, KryptonContextMenuItem).Tag)

        ' Finds the Report in mReports by the file name held in the Tag and opens it in a new
        ' frmReportViewer added through the child form manager.
        Dim lReport As Report = mReports.GetReportByFileName(lReportFileName)
        mChildFormManager.AddChildForm(New frmReportViewer(lReport))
    End Sub

    ''' <summary>
    ''' Each category has five spare columns whose headers come from TeamVariables keys Batting1–5,
    ''' Pitching1–5 and Fielding1–5. A non-empty value, for example "X" for "Batting2", becomes the
    ''' header and makes that column visible. An empty value only clears the header and leaves the
    ''' column's visibility unchanged, so a column shown earlier is never hidden here.
    ''' </summary>
    Private Sub LoadCustomStats()
        Batting1DataGridViewTextBoxColumn.HeaderText = TeamVariables("Batting1")
        If Batting1DataGridViewTextBoxColumn.HeaderText <> "" Then Batting1DataGridViewTextBoxColumn.Visible = True

        Batting2DataGridViewTextBoxColumn.HeaderText = TeamVariables("Batting2")
        If Batting2DataGridViewTextBoxColumn.HeaderText <> "" Then Batting2DataGridViewTextBoxColumn.Visible = True

        Batting3DataGridViewTextBoxColumn.HeaderText = TeamVariables("Batting3")
        If Batting3DataGridViewTextBoxColumn.HeaderText <> "" Then Batting3DataGridViewTextBoxColumn.Visible = True

        Batting4DataGridViewTextBoxColumn.HeaderText = TeamVariables("Batting4")
        If Batting4DataGridViewTextBoxColumn.HeaderText <> "" Then Batting4DataGridViewTextBoxColumn.Visible = True

        Batting5DataGridViewTextBoxColumn.HeaderText = TeamVariables("Batting5")
        If Batting5DataGridViewTextBoxColumn.HeaderText <> "" Then Batting5DataGridViewTextBoxColumn.Visible = True



        Pitching1DataGridViewTextBoxColumn.HeaderText = TeamVariables("Pitching1")
        If Pitching1DataGridViewTextBoxColumn.HeaderText <> "" Then Pitching1DataGridViewTextBoxColumn.Visible = True

        Pitching2DataGridViewTextBoxColumn.HeaderText = TeamVariables("Pitching2")
        If Pitching2DataGridViewTextBoxColumn.HeaderText <> "" Then Pitching2DataGridViewTextBoxColumn.Visible = True

        Pitching3DataGridViewTextBoxColumn.HeaderText = TeamVariables("Pitching3")
        If Pitching3DataGridViewTextBoxColumn.HeaderText <> "" Then Pitching3DataGridViewTextBoxColumn.Visible = True

        Pitching4DataGridViewTextBoxColumn.HeaderText = TeamVariables("Pitching4")
        If Pitching4DataGridViewTextBoxColumn.HeaderText <> "" Then Pitching4DataGridViewTextBoxColumn.Visible = True

        Pitching5DataGridViewTextBoxColumn.HeaderText = TeamVariables("Pitching5")
        If Pitching5DataGridViewTextBoxColumn.HeaderText <> "" Then Pitching5DataGridViewTextBoxColumn.Visible = True



        Fielding1DataGridViewTextBoxColumn.HeaderText = TeamVariables("Fielding1")
        If Fielding1DataGridViewTextBoxColumn.HeaderText <> "" Then Fielding1DataGridViewTextBoxColumn.Visible = True

        Fielding2DataGridViewTextBoxColumn.HeaderText = TeamVariables("Fielding2")
        If Fielding2DataGridViewTextBoxColumn.HeaderText <> "" Then Fielding2DataGridViewTextBoxColumn.Visible = True

        Fielding3DataGridViewTextBoxColumn.HeaderText = TeamVariables("Fielding3")
        If Fielding3DataGridViewTextBoxColumn.HeaderText <> "" Then Fielding3DataGridViewTextBoxColumn.Visible = True

        Fielding4DataGridViewTextBoxColumn.HeaderText = TeamVariables("Fielding4")
        If Fielding4DataGridViewTextBoxColumn.HeaderText <> "" Then Fielding4DataGridViewTextBoxColumn.Visible = True

        Fielding5DataGridViewTextBoxColumn.HeaderText = TeamVariables("Fielding5")
        If Fielding5DataGridViewTextBoxColumn.HeaderText <> "" Then Fielding5DataGridViewTextBoxColumn.Visible = True
    End Sub


    ''' <summary>
    ''' Rebuilds the whole view in order: custom headers first, then a fresh collection queried with
    ''' the current filter. The three name columns get the filter's group-by label as their header,
    ''' and the grids are bound to the new collection last.
    ''' </summary>
    Private Sub RefreshData()
        LoadCustomStats()
        mStats = Nothing
        mStats = New StatViewCollection(DBConnection)
        ' Set before GetStats so the query result includes the total row.
        mStats.ShowTotalRow = True
        mStats.GetStats(Filter1.StatViewFilter)

        ' The same label heads the name column in all three grids, so it follows whatever grouping
        ' the filter currently uses.
        Dim lLabelText As String = Filter1.StatViewFilter.GetStatViewFilterGroupByString

        BattingNameCol.HeaderText = lLabelText
        ' Binds the name column to each item's DisplayString property in mStats.
        BattingNameCol.DataPropertyName = "DisplayString"

        PitchingNameCol.HeaderText = lLabelText
        PitchingNameCol.DataPropertyName = "DisplayString"

        FieldingNameCol.HeaderText = lLabelText
        FieldingNameCol.DataPropertyName = "DisplayString"


        ' All three grids share one collection; each grid shows its own columns from the same
        ' items, and reassigning DataSource on every refresh rebinds them to the new instance.
        BattingGridView.DataSource = mStats

        PitchingGridView.DataSource = mStats

        FieldingGridView.DataSource = mStats

    End Sub

    ''' <summary>
    ''' Any filter change triggers a full rebuild through RefreshData, including reloading the
    ''' custom column headers.
    ''' </summary>
    Private Sub Filter1_FilterChanged() Handles Filter1.FilterChanged
        RefreshData()
    End Sub


    Private Sub Filter1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Filter1.Load

    End Sub

    Private Sub BattingGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub BattingGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub BattingGridView_ColumnSortModeChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)

    End Sub

    Private Sub BattingGridView_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs)

    End Sub

    Private Sub btnBatting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatting.Click
        ShowDataGridPanel(btnBatting)
    End Sub

    ''' <summary>
    ''' Leaves exactly one of the three panels visible, docked to fill and brought to the front, and
    ''' hides the other two. A button other than btnBatting, btnFielding or btnPitching changes
    ''' nothing.
    ''' </summary>
    Private Sub ShowDataGridPanel(ByVal btn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton)
        If btn Is btnBatting Then
            pnlBattingGridPanel.Dock = DockStyle.Fill
            pnlBattingGridPanel.Visible = True
            pnlBattingGridPanel.BringToFront()

            pnlPitchingGridPanel.Visible = False
            pnlFieldingGridPanel.Visible = False
        ElseIf btn Is btnFielding Then
            pnlFieldingGridPanel.Dock = DockStyle.Fill
            pnlFieldingGridPanel.Visible = True
            pnlFieldingGridPanel.BringToFront()

            pnlPitchingGridPanel.Visible = False
            pnlBattingGridPanel.Visible = False

        ElseIf btn Is btnPitching Then
            pnlPitchingGridPanel.Dock = DockStyle.Fill
            pnlPitchingGridPanel.Visible = True
            pnlPitchingGridPanel.BringToFront()

            pnlBattingGridPanel.Visible = False
            pnlFieldingGridPanel.Visible = False
        End If
    End Sub

    Private Sub btnPitching_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPitching.Click
        ShowDataGridPanel(btnPitching)
    End Sub

    Private Sub btnFielding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFielding.Click
        ShowDataGridPanel(btnFielding)
    End Sub

#Region "IChildForm"
    ''' <summary>
    ''' Reports to the child form manager that multiple instances of this form are not allowed.
    ''' </summary>
    Public ReadOnly Property AllowMultiple() As Boolean Implements IChildForm.AllowMultiple
        Get
            Return False
        End Get
    End Property

    Public Property ChildFormManager() As ChildFormManager Implements IChildForm.ChildFormManager
        Get
            Return mChildFormManager
        End Get
        Set(ByVal value As ChildFormManager)
            mChildFormManager = value
        End Set
    End Property

    Public ReadOnly Property DisplayName() As String Implements IChildForm.DisplayName
        Get
            ' The name shown for this child form is simply the form's caption.
            Return Me.Text
        End Get
    End Property

    Public ReadOnly Property ToolStrip() As System.Windows.Forms.ToolStrip Implements IChildForm.ToolStrip
        Get
            ' This form supplies no tool strip of its own to the manager.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property MutipleFormNameExists(ByVal formName As String) As Boolean
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property MultipleFormName() As String Implements IChildForm.MultipleFormName
        Get
            Return ""
        End Get
    End Property

#End Region

    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click

    End Sub

End Class
