Imports ComponentFactory.Krypton.Toolkit
Imports VistaDB.Provider

''' <summary>
''' The stats screens' choices: player, game, opponent, location (field), season, a date range and
''' the grouping, each shown as its Show* switch says. ShowFilter fills the choices from the team
''' file (DBConn) and makes StatViewFilter; every later change of a choice updates that same
''' StatViewFilter and raises FilterChanged, as does the refresh button.
''' </summary>
Public Class Filter
    Inherits UserControl

    Public Enum SortType
        SortByHitting
        SortByPitching
        SortByFielding
    End Enum

    Public Event FilterChanged()

    ''' <summary>
    ''' True while ShowFilter refills the choices, so ChoiceChanged ignores the SelectedIndexChanged
    ''' events that the filling raises.
    ''' </summary>
    Private mFilling As Boolean
    Friend pnlChoices As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Each combo sits in its own row panel beside its caption, and ShowFilter hides that row panel
    ''' rather than the combo.
    ''' </summary>
    Friend cmbPlayer, cmbGame, cmbOpponent, cmbLocation, cmbSeason, cmbGroupBy As KryptonComboBox
    Friend chkBegin As New KryptonCheckBox With {.Text = "From:", .AutoSize = False, .Size = New Size(65, 22)}
    Friend chkEnd As New KryptonCheckBox With {.Text = "To:", .AutoSize = False, .Size = New Size(65, 22)}
    Friend dtpBegin As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 110}
    Friend dtpEnd As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 110}
    Friend WithEvents btnRefresh As New KryptonButton With {.Text = "Refresh", .Size = New Size(80, 25)}

    Public Property DBConn As VistaDBConnection
    Public Property StatViewFilter As StatViewFilter
    Public Property ShowDate As Boolean = True
    Public Property ShowGame As Boolean = True
    Public Property ShowGroupBy As Boolean = True
    Public Property ShowLocation As Boolean = True
    Public Property ShowOpponent As Boolean = True
    Public Property ShowPlayer As Boolean = True
    Public Property ShowRefreshButton As Boolean = True
    Public Property ShowSeason As Boolean = True
    ''' <summary>Kept for the screens that set them; the grids sort by their column headers.</summary>
    Public Property ShowSortBy As Boolean
    Public Property SortyByType As SortType

    ''' <summary>
    ''' Lays out six choice rows, two date rows and the button in pnlChoices. Until ShowFilter runs,
    ''' StatViewFilter is Nothing, so ChoiceChanged does nothing.
    ''' </summary>
    Public Sub New()
        cmbPlayer = AddChoice("Player:") : cmbGame = AddChoice("Game:") : cmbOpponent = AddChoice("Opponent:")
        cmbLocation = AddChoice("Location:") : cmbSeason = AddChoice("Season:") : cmbGroupBy = AddChoice("Group By:")
        AddRow(chkBegin, dtpBegin) : AddRow(chkEnd, dtpEnd)
        pnlChoices.Controls.Add(btnRefresh)
        AddHandler dtpBegin.ValueChanged, AddressOf ChoiceChanged
        AddHandler dtpEnd.ValueChanged, AddressOf ChoiceChanged
        AddHandler chkBegin.CheckedChanged, AddressOf ChoiceChanged
        AddHandler chkEnd.CheckedChanged, AddressOf ChoiceChanged
        Controls.Add(pnlChoices)
    End Sub

    Private Function AddChoice(ByVal caption As String) As KryptonComboBox
        Dim cmb As New KryptonComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 170}
        AddHandler cmb.SelectedIndexChanged, AddressOf ChoiceChanged
        AddRow(New KryptonLabel With {.Text = caption, .AutoSize = False, .Size = New Size(65, 22), .TextAlign = ContentAlignment.MiddleRight}, cmb)
        Return cmb
    End Function

    ''' <summary>
    ''' The row does not wrap, which keeps the caption and control on one line. Its visibility is
    ''' what ShowFilter toggles.
    ''' </summary>
    Private Sub AddRow(ByVal caption As Control, ByVal ctl As Control)
        Dim row As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
        row.Controls.Add(caption)
        row.Controls.Add(ctl)
        pnlChoices.Controls.Add(row)
    End Sub

    ''' <summary>Fills the choices from the team file, all set to "All", and makes a new StatViewFilter.</summary>
    Public Sub ShowFilter()
        mFilling = True
        ' The games are read once here and serve both the game list and the season list.
        Dim lGames As New Games(DBConn)
        lGames.GetObjects()
        FillChoice(cmbPlayer, "All Players", New Players(DBConn))
        FillChoice(cmbGame, "All Games", lGames)
        FillChoice(cmbOpponent, "All Opponents", New Opponents(DBConn))
        FillChoice(cmbLocation, "All Locations", New Fields(DBConn))
        ' Seasons are the distinct Season values of the games, sorted. For example, 2009, 2010,
        ' 2009 give "All Seasons", 2009, 2010. They are passed as an array, so FillChoice
        ' enumerates them without calling GetObjects.
        FillChoice(cmbSeason, "All Seasons", lGames.Items.Cast(Of Game)().Select(Function(g) g.Season).Distinct().OrderBy(Function(s) s).ToArray())
        cmbGroupBy.Items.Clear()
        ' UpdateFilter casts the selected index back to the enum, so this list order must match
        ' the enum values.
        For Each g As StatViewFilter.StatViewFilterGroupBy In [Enum].GetValues(GetType(StatViewFilter.StatViewFilterGroupBy))
            cmbGroupBy.Items.Add(StatViewFilter.GroupByString(g))
        Next
        cmbGroupBy.SelectedIndex = 0
        chkBegin.Checked = False : chkEnd.Checked = False
        ' Hides the whole row, caption included. Both date rows follow ShowDate.
        Dim show = Sub(c As Control, v As Boolean) c.Parent.Visible = v
        show(cmbPlayer, ShowPlayer) : show(cmbGame, ShowGame) : show(cmbOpponent, ShowOpponent) : show(cmbLocation, ShowLocation)
        show(cmbSeason, ShowSeason) : show(cmbGroupBy, ShowGroupBy) : show(dtpBegin, ShowDate) : show(dtpEnd, ShowDate)
        btnRefresh.Visible = ShowRefreshButton
        ' A new StatViewFilter is made on each call, and later changes update this same object.
        ' The UpdateFilter call below fills it without raising FilterChanged.
        StatViewFilter = New StatViewFilter()
        mFilling = False
        UpdateFilter()
    End Sub

    ''' <summary>The first item is the "All" choice; an AppObjects list is read first.</summary>
    Private Shared Sub FillChoice(ByVal cmb As ComboBox, ByVal allText As String, ByVal items As Object)
        ' An AppObjects list is loaded through GetObjects and its Items are listed. Any other
        ' input must be IEnumerable. Index 0 is always the "All" text.
        If TypeOf items Is AppObjects Then
            CType(items, AppObjects).GetObjects()
            items = CType(items, AppObjects).Items
        End If
        cmb.Items.Clear()
        cmb.Items.Add(allText)
        For Each o As Object In CType(items, IEnumerable)
            cmb.Items.Add(o)
        Next
        cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Index 0 ("All") or -1 (no selection) sets AllValues and leaves the list empty. Otherwise one
    ''' IDValue is added with the item's ID, or CInt of a plain item such as a season, and the combo
    ''' text.
    ''' </summary>
    Private Shared Sub SetIDs(ByVal ids As IDValues, ByVal cmb As ComboBox)
        ids.IDList.Clear()
        ids.AllValues = cmb.SelectedIndex <= 0
        If Not ids.AllValues Then ids.IDList.Add(New IDValue(If(TypeOf cmb.SelectedItem Is AppObject, CType(cmb.SelectedItem, AppObject).ID, CInt(cmb.SelectedItem)), cmb.Text))
    End Sub

    Private Sub UpdateFilter()
        SetIDs(StatViewFilter.PlayerID, cmbPlayer)
        SetIDs(StatViewFilter.GameID, cmbGame)
        SetIDs(StatViewFilter.OpponentID, cmbOpponent)
        SetIDs(StatViewFilter.LocationID, cmbLocation)
        SetIDs(StatViewFilter.SeasonID, cmbSeason)
        ' When the grouping is hidden, GroupBy keeps the value the StatViewFilter already has.
        If ShowGroupBy Then StatViewFilter.GroupBy = CType(cmbGroupBy.SelectedIndex, StatViewFilter.StatViewFilterGroupBy)
        ' Unchecked dates become Date.MinValue and Date.MaxValue, so the range is open on that
        ' side. A chosen end day D becomes D at 23:59:59.9999999, so every time on D is included.
        StatViewFilter.BeginDate = If(chkBegin.Checked, dtpBegin.Value.Date, Date.MinValue)
        StatViewFilter.EndDate = If(chkEnd.Checked, dtpEnd.Value.Date.AddDays(1).AddTicks(-1), Date.MaxValue)
    End Sub

    ''' <summary>
    ''' Every change rewrites the whole filter from all the controls, not only the one that changed,
    ''' and then raises FilterChanged.
    ''' </summary>
    Private Sub ChoiceChanged(ByVal sender As Object, ByVal e As EventArgs)
        If mFilling OrElse StatViewFilter Is Nothing Then Exit Sub
        UpdateFilter()
        RaiseEvent FilterChanged()
    End Sub

    ''' <summary>
    ''' Refresh raises FilterChanged even when no choice has changed.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        ChoiceChanged(sender, e)
    End Sub
End Class
