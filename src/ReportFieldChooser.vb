' Builds a set of checkboxes inside a host control: one per batting, pitching or fielding stat
' column, plus up to five named custom columns per category. Six Boolean arrays track which boxes
' are ticked. A caller sets Control and StatsToShow, calls Draw, and later reads the ColumnDisplay
' properties to learn which columns to show. Draw marks every column it adds as visible, and each
' CheckedChanged handler writes the box's new state back to the array slot named by the box's Tag.
' The arrays start all False, so any column Draw never adds stays hidden.
Imports ComponentFactory.Krypton.Toolkit

Public Class ReportFieldChooser
    ''' <summary>
    ''' These counts size the standard arrays, so every DisplayBitColumn that Draw receives must be
    ''' below the matching count or the assignment in Draw throws an index error.
    ''' </summary>
    Public Const BATTING_STATS_NUMBER_OF_COLUMNS As Integer = 29
    Public Const PITCHING_STATS_NUMBER_OF_COLUMNS As Integer = 27
    Public Const FIELDING_STATS_NUMBER_OF_COLUMNS As Integer = 12

    Public Enum StatTypesToShow
        None
        ShowBattingOnly
        ShowPitchingOnly
        ShowFieldingOnly
        ShowAll
    End Enum

    ''' <summary>
    ''' Indexed by StatColumn.DisplayBitColumn; a slot is True while that column's checkbox is
    ''' ticked.
    ''' </summary>
    Private mBattingColumns(BATTING_STATS_NUMBER_OF_COLUMNS - 1) As Boolean
    Private mPitchingColumns(PITCHING_STATS_NUMBER_OF_COLUMNS - 1) As Boolean
    Private mFieldingColumns(FIELDING_STATS_NUMBER_OF_COLUMNS - 1) As Boolean
    ''' <summary>
    ''' Sized like the standard arrays, but Draw and the handlers only ever touch indices 0 to 4,
    ''' one per custom slot.
    ''' </summary>
    Private mBattingCustomColumns(BATTING_STATS_NUMBER_OF_COLUMNS - 1) As Boolean
    Private mPitchingCustomColumns(PITCHING_STATS_NUMBER_OF_COLUMNS - 1) As Boolean
    Private mFieldingCustomColumns(FIELDING_STATS_NUMBER_OF_COLUMNS - 1) As Boolean
    ''' <summary>
    ''' Must be set before Draw is called with anything other than None, because Draw adds its
    ''' checkboxes to this control's Controls collection.
    ''' </summary>
    Private mControl As System.Windows.Forms.Control
    ''' <summary>
    ''' Draw sets this to 3 for ShowAll and otherwise leaves it as assigned; nothing in this class
    ''' uses it for layout.
    ''' </summary>
    Private mNumberOfColumns As Integer = 1
    Private mStatsToShow As StatTypesToShow

    ''' <summary>
    ''' Returns the live array rather than a copy, so the caller sees later checkbox changes, and
    ''' writes to the returned array alter this object's state.
    ''' </summary>
    Public ReadOnly Property BattingColumnDisplay() As Boolean()
        Get
            Return mBattingColumns
        End Get
    End Property

    Public ReadOnly Property BattingCustomColumnDisplay() As Boolean()
        Get
            Return mBattingCustomColumns
        End Get
    End Property

    Public ReadOnly Property PitchingColumnDisplay() As Boolean()
        Get
            Return mPitchingColumns
        End Get
    End Property

    Public ReadOnly Property PitchingCustomColumnDisplay() As Boolean()
        Get
            Return mPitchingCustomColumns
        End Get
    End Property

    Public ReadOnly Property FieldingColumnDisplay() As Boolean()
        Get
            Return mFieldingColumns
        End Get
    End Property

    Public ReadOnly Property FieldingCustomColumnDisplay() As Boolean()
        Get
            Return mFieldingCustomColumns
        End Get
    End Property


    ''' <summary>
    ''' Supplies the HittingItems, PitchingItems and FieldingItems lists that Draw walks to create
    ''' the standard checkboxes.
    ''' </summary>
    Public mStatColumns As StatColumns = StatColumns.GetNewStatColumns()

    Public Sub New()

    End Sub

    Public Property Control() As System.Windows.Forms.Control
        Get
            Return mControl
        End Get
        Set(ByVal value As System.Windows.Forms.Control)
            mControl = value
        End Set
    End Property


    Public Property NumberOfColumns() As Integer
        Get
            Return mNumberOfColumns
        End Get
        Set(ByVal value As Integer)
            mNumberOfColumns = value
        End Set
    End Property

    Public Property StatsToShow() As StatTypesToShow
        Get
            Return mStatsToShow
        End Get
        Set(ByVal value As StatTypesToShow)
            mStatsToShow = value
        End Set
    End Property

    ''' <summary>
    ''' Each call adds a new set of checkboxes to the host and sets the matching array slots to
    ''' True; earlier boxes and slots are left as they were.
    ''' </summary>
    Public Sub Draw()
        If mStatsToShow = StatTypesToShow.None Then
            Return
        End If

        Dim chk As KryptonCheckBox
        Dim t As New TeamInfo(DBConnection)

        If mStatsToShow = StatTypesToShow.ShowAll Then
            mNumberOfColumns = 3
        End If

        ' ShowAll passes all three category tests, so batting, pitching and fielding boxes are
        ' added in that order.
        If mStatsToShow = StatTypesToShow.ShowAll OrElse mStatsToShow = StatTypesToShow.ShowBattingOnly Then

            For Each sc As StatColumn In mStatColumns.HittingItems
                chk = New KryptonCheckBox()
                chk.Text = sc.LongName & " (" & sc.ShortName & ")"
                chk.Checked = True
                ' The Tag carries the array index, which lets one shared handler per category find
                ' the slot to update.
                chk.Tag = sc.DisplayBitColumn
                mControl.Controls.Add(chk)
                mBattingColumns(sc.DisplayBitColumn) = True

                AddHandler chk.CheckedChanged, AddressOf BattingStats_CheckedChanged
            Next

            ' Custom names come from TeamVariables keys Batting1 to Batting5. The 1-based key maps
            ' to the 0-based Tag and index, so Batting3 uses slot 2. A blank name gets no checkbox
            ' and leaves its slot False. For example, if only Batting3 is blank, slots 0, 1, 3 and
            ' 4 are True.
            For i As Integer = 1 To 5
                chk = New KryptonCheckBox()
                chk.Text = TeamVariables("Batting" & i)
                If chk.Text <> "" Then
                    chk.Checked = True
                    chk.Tag = i - 1
                    mControl.Controls.Add(chk)
                    mBattingCustomColumns(i - 1) = True

                    AddHandler chk.CheckedChanged, AddressOf BattingCustomStats_CheckedChanged
                End If
            Next
        End If

        If mStatsToShow = StatTypesToShow.ShowAll OrElse mStatsToShow = StatTypesToShow.ShowPitchingOnly Then

            For Each sc As StatColumn In mStatColumns.PitchingItems
                chk = New KryptonCheckBox()
                chk.Text = sc.LongName & " (" & sc.ShortName & ")"
                chk.Checked = True
                chk.Tag = sc.DisplayBitColumn
                mControl.Controls.Add(chk)
                mPitchingColumns(sc.DisplayBitColumn) = True
                AddHandler chk.CheckedChanged, AddressOf PitchingStats_CheckedChanged
            Next

            ' Same custom-slot scheme as batting, using keys Pitching1 to Pitching5 and the
            ' pitching custom array.
            For i As Integer = 1 To 5
                chk = New KryptonCheckBox()
                chk.Text = TeamVariables("Pitching" & i)
                If chk.Text <> "" Then
                    chk.Checked = True
                    chk.Tag = i - 1
                    mControl.Controls.Add(chk)
                    mPitchingCustomColumns(i - 1) = True
                    AddHandler chk.CheckedChanged, AddressOf PitchingCustomStats_CheckedChanged
                End If
            Next
        End If

        If mStatsToShow = StatTypesToShow.ShowAll OrElse mStatsToShow = StatTypesToShow.ShowFieldingOnly Then

            For Each sc As StatColumn In mStatColumns.FieldingItems
                chk = New KryptonCheckBox()
                chk.Text = sc.LongName & " (" & sc.ShortName & ")"
                chk.Checked = True
                chk.Tag = sc.DisplayBitColumn
                mControl.Controls.Add(chk)
                mFieldingColumns(sc.DisplayBitColumn) = True
                AddHandler chk.CheckedChanged, AddressOf FieldingStats_CheckedChanged
            Next

            ' Same custom-slot scheme, using keys Fielding1 to Fielding5 and the fielding custom
            ' array.
            For i As Integer = 1 To 5
                chk = New KryptonCheckBox()
                chk.Text = TeamVariables("Fielding" & i)
                If chk.Text <> "" Then
                    chk.Checked = True
                    chk.Tag = i - 1
                    mControl.Controls.Add(chk)
                    mFieldingCustomColumns(i - 1) = True
                    AddHandler chk.CheckedChanged, AddressOf fieldingCustomStats_CheckedChanged
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the box's Checked state into the batting slot given by its Tag; the same pattern
    ''' repeats in the five handlers below, each tied to its own array.
    ''' </summary>
    Private Sub BattingStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The cast holds because Draw attaches this handler only to KryptonCheckBox instances.
        Dim chb As KryptonCheckBox = CType(sender, KryptonCheckBox)
        If chb.Checked Then
            mBattingColumns(CInt(chb.Tag)) = True
        Else
            mBattingColumns(CInt(chb.Tag)) = False
        End If
    End Sub

    ''' <summary>
    ''' Tag here is 0 to 4, so only the first five custom slots can change.
    ''' </summary>
    Private Sub BattingCustomStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chb As KryptonCheckBox = CType(sender, KryptonCheckBox)
        If chb.Checked Then
            mBattingCustomColumns(CInt(chb.Tag)) = True
        Else
            mBattingCustomColumns(CInt(chb.Tag)) = False
        End If
    End Sub

    ''' <summary>
    ''' Draw attaches this handler only to pitching stat boxes, whose Tags are DisplayBitColumn
    ''' values.
    ''' </summary>
    Private Sub PitchingStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chb As KryptonCheckBox = CType(sender, KryptonCheckBox)
        If chb.Checked Then
            mPitchingColumns(CInt(chb.Tag)) = True
        Else
            mPitchingColumns(CInt(chb.Tag)) = False
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the batting custom handler for the pitching custom slots 0 to 4.
    ''' </summary>
    Private Sub PitchingCustomStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chb As KryptonCheckBox = CType(sender, KryptonCheckBox)
        If chb.Checked Then
            mPitchingCustomColumns(CInt(chb.Tag)) = True
        Else
            mPitchingCustomColumns(CInt(chb.Tag)) = False
        End If
    End Sub

    ''' <summary>
    ''' Draw attaches this handler only to fielding stat boxes, whose Tags are DisplayBitColumn
    ''' values.
    ''' </summary>
    Private Sub FieldingStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chb As KryptonCheckBox = CType(sender, KryptonCheckBox)
        If chb.Checked Then
            mFieldingColumns(CInt(chb.Tag)) = True
        Else
            mFieldingColumns(CInt(chb.Tag)) = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the batting custom handler for the fielding custom slots 0 to 4.
    ''' </summary>
    Private Sub fieldingCustomStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chb As KryptonCheckBox = CType(sender, KryptonCheckBox)
        If chb.Checked Then
            mFieldingCustomColumns(CInt(chb.Tag)) = True
        Else
            mFieldingCustomColumns(CInt(chb.Tag)) = False
        End If
    End Sub
End Class
