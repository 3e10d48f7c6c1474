' Windows Forms child form that exports one category of data to a CSV file. The user picks the
' category in cmbData, and gets one checkbox per export field. Picking a category rebuilds
' mExportData for that category's item type and refills the checkbox panel. Ticking or clearing a
' box passes its text and state to mExportData. Save loads the chosen data through
' CommonModule.DBConnection and hands it, with the file name, to mExportData.ExportToCSV.
' mExportData stays Nothing until ChangeExportData first runs, so the save handler depends on the
' Load handler having run first.
Imports ComponentFactory.Krypton.Toolkit

Public Class frmExport
    Implements IChildForm

    Private mChildFormManager As ChildFormManager
    ''' <summary>
    ''' Field selection for the current category; it is replaced on every category change and read
    ''' by the save handler.
    ''' </summary>
    Private mExportData As ExportData

    Private Sub frmExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbData.SelectedIndex = 0
        ' Called directly so the panel gets built even if setting the index to 0 raised no change
        ' event.
        ChangeExportData()
    End Sub


    ''' <summary>
    ''' The checkbox text is the item's DisplayName, so SetItemValue finds the field by its display
    ''' name.
    ''' </summary>
    Private Sub ExportCheckBox_Changed(sender As Object, e As EventArgs)
        Dim chk As KryptonCheckBox = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonCheckBox)
        Me.mExportData.SetItemValue(chk.Values.Text, chk.Checked)
    End Sub

    Public ReadOnly Property AllowMultiple() As Boolean Implements IChildForm.AllowMultiple
        Get
            Return False
        End Get
    End Property

    Public Property ChildFormManager() As ChildFormManager Implements IChildForm.ChildFormManager
        Get
            Return Me.mChildFormManager
        End Get
        Set(ByVal value As ChildFormManager)
            Me.mChildFormManager = value
        End Set
    End Property

    Public ReadOnly Property DisplayName() As String Implements IChildForm.DisplayName
        Get
            Return Me.Text
        End Get
    End Property

    Public ReadOnly Property MultipleFormName() As String Implements IChildForm.MultipleFormName
        Get
            Return Nothing
        End Get
    End Property


    Public ReadOnly Property MutipleFormNameExists(ByVal formName As String) As Boolean
        Get
            Return False
        End Get
    End Property


    Public ReadOnly Property ToolStrip() As ToolStrip Implements IChildForm.ToolStrip
        Get
            Return Nothing
        End Get
    End Property

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The dialog's result is never checked. A cleared name that comes back blank is what marks
        ' a cancel, and the check below then exits.
        Me.SaveFileDialog1.FileName = ""
        Me.SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Me.SaveFileDialog1.ShowDialog()

        If Me.SaveFileDialog1.FileName.Trim <> "" Then
            ' Any file at the chosen path is deleted before the export writes to it.
            If IO.File.Exists(Me.SaveFileDialog1.FileName) = True Then
                IO.File.Delete(Me.SaveFileDialog1.FileName)
            End If
        Else
            Exit Sub
        End If

        ' Stats reads a StatViewCollection rather than an AppObjects list. Its filter takes every
        ' game, location, opponent, player and season, with a date range from 1800 to 2200, so
        ' every stat row is included.
        If Me.cmbData.Text = "Stats" Then
            Dim mStatView As New StatViewCollection(CommonModule.DBConnection)
            Dim filter As New StatViewFilter
            filter.BeginDate = #1/1/1800#
            filter.EndDate = #12/31/2200#
            filter.GameID.AllValues = True
            filter.GroupBy = StatViewFilter.StatViewFilterGroupBy.ShowAll
            filter.LocationID.AllValues = True
            filter.OpponentID.AllValues = True
            filter.PlayerID.AllValues = True
            filter.SeasonID.AllValues = True
            mStatView.GetStats(filter)

            Me.mExportData.ExportToCSV(Me.SaveFileDialog1.FileName, mStatView)
            Exit Sub
        End If

        ' Each remaining category is an AppObjects subtype. GetObjects loads its rows, and
        ' ExportToCSV writes them.
        Dim mBusObj As AppObjects
        Select Case Me.cmbData.Text
            Case "Games"
                mBusObj = New Games(CommonModule.DBConnection)
            Case "Players"
                mBusObj = New Players(CommonModule.DBConnection)
            Case "Practices"
                mBusObj = New Practices(CommonModule.DBConnection)
            Case "Coaches"
                mBusObj = New Coaches(CommonModule.DBConnection)
            Case "Opponents"
                mBusObj = New Opponents(CommonModule.DBConnection)
            Case "Fields"
                mBusObj = New Fields(CommonModule.DBConnection)
        End Select
        mBusObj.GetObjects()
        Me.mExportData.ExportToCSV(Me.SaveFileDialog1.FileName, mBusObj)
    End Sub

    Private Sub cmbData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbData.SelectedIndexChanged
        ChangeExportData()
    End Sub

    Private Sub ChangeExportData()
        ' Layout is suspended so the panel isn't laid out again for each checkbox that is added.
        Me.pnlExportFields.SuspendLayout()
        ' A new selection replaces mExportData, so the previous checkboxes and their choices are
        ' dropped, and the checkboxes disposed.
        For Each c As Control In Me.pnlExportFields.Controls.OfType(Of Control)().ToArray()
            c.Dispose()
        Next
        Me.pnlExportFields.Controls.Clear()

        Select Case Me.cmbData.Text
            Case "Games"

                ' The new instance is only used to supply its runtime type, from which ExportData
                ' builds its item list.
                Dim mGame As New Game
                Me.mExportData = New ExportData(mGame.GetType)
            Case "Players"
                Dim mPlayer As New Player
                Me.mExportData = New ExportData(mPlayer.GetType)
            Case "Practices"
                Dim mPractice As New Practice
                Me.mExportData = New ExportData(mPractice.GetType)
            Case "Coaches"
                Dim mCoach As New Coach
                Me.mExportData = New ExportData(mCoach.GetType)
            Case "Opponents"
                Dim mOpponent As New Opponent
                Me.mExportData = New ExportData(mOpponent.GetType)
            Case "Fields"
                Dim mField As New Field
                Me.mExportData = New ExportData(mField.GetType)
            Case "Stats"
                Dim mStatView As New StatView
                Me.mExportData = New ExportData(mStatView.GetType)
        End Select

        ' Every box starts checked. ExportData hears of a change only when a box's CheckedChanged
        ' fires.
        For Each mItem As ExportDataItem In Me.mExportData.ExportItemList
            Dim mCheckBox As New KryptonCheckBox
            mCheckBox.Values.Text = mItem.DisplayName
            mCheckBox.Checked = True
            AddHandler mCheckBox.CheckedChanged, AddressOf ExportCheckBox_Changed
            Me.pnlExportFields.Controls.Add(mCheckBox)
        Next

        ' Resuming lays out all the new checkboxes in a single pass.
        Me.pnlExportFields.ResumeLayout()
    End Sub
End Class
