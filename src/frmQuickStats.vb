' Shows one total line of stats for whatever the filter selects, in labels grouped as batting,
' pitching and fielding. Load sets the captions of up to five custom stats per group from
' TeamVariables, gives the filter its connection, wires the report menu items, and then fills the
' labels. Each FilterChanged rebuilds the stats and refills the labels. Each label is matched by
' name, through reflection, to a StatView property read from the total row. The child form manager
' must be assigned before a report item is clicked or the form closes, since both paths call it.
Imports Microsoft.Reporting.WinForms
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports ComponentFactory.Krypton.Toolkit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuickStats
    Inherits System.Windows.Forms.Form
    Implements IChildForm

    ''' <summary>
    ''' Rebuilt on each refresh; mCurrentStat is its last row, the total.
    ''' </summary>
    Private mStats As StatViewCollection
    Private mCurrentStat As StatView
    Private mChildFormManager As ChildFormManager

    ''' <summary>
    ''' The filter gets its choices from the open team file, the custom labels their names, and the
    ''' report menu items their Click handler; then the labels show the filter's totals.
    ''' </summary>
    Private Sub frmQuickStats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Wired here rather than with Handles, so that closing removes this form from the
        ' manager's list.
        AddHandler Me.FormClosed, AddressOf frmQuickStats_FormClosed
        LoadCustomStats()
        ' The order matters: the connection is set, then ShowFilter runs, then RefreshData, which
        ' reads Filter1.StatViewFilter.
        Filter1.DBConn = DBConnection
        Filter1.ShowFilter()
        For Each lTempItem As KryptonContextMenuItem In cmiQuickStats.Items
            AddHandler lTempItem.Click, AddressOf ContextMenuItemClick
        Next
        RefreshData()
    End Sub

    ''' <summary>
    ''' Each custom label pair (lblBatting1 with lblBatting1Val ...) shows only when TeamVariables
    ''' names its stat, with that name as the caption.
    ''' </summary>
    Private Sub LoadCustomStats()
        For Each lGroup As String In New String() {"Batting", "Pitching", "Fielding"}
            For i As Integer = 1 To 5
                ' For example, group "Pitching" with i = 3 reads the key "Pitching3" and pairs the
                ' labels lblPitching3 and lblPitching3Val.
                Dim lName As String = CStr(TeamVariables(lGroup & i))
                ' Find searches nested panels too, but index 0 throws if no label has that name,
                ' so all fifteen captions and fifteen value labels must exist.
                Dim lCaption As Control = Me.Controls.Find("lbl" & lGroup & i, True)(0)
                lCaption.Text = lName & ":"
                ' An empty name hides both the caption and its value label.
                lCaption.Visible = lName <> ""
                Me.Controls.Find("lbl" & lGroup & i & "Val", True)(0).Visible = lName <> ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads the filter's stats with a total row and shows the total: each value label is named
    ''' after the StatView property it shows (the custom ones lblBatting1Val ... after Batting1 ...).
    ''' </summary>
    Private Sub RefreshData()
        mStats = New StatViewCollection(DBConnection)
        ' With a total row the totals come last, so the row at Count - 1 is the one shown.
        mStats.ShowTotalRow = True
        mStats.GetStats(Filter1.StatViewFilter)
        mCurrentStat = mStats(mStats.Count - 1)
        ' Only the direct children of these three group panels are scanned.
        For Each lLabel As Control In pnlgrpBatting.Panel.Controls.Cast(Of Control).Concat(pnlgrpPitching.Panel.Controls.Cast(Of Control)).Concat(KryptonGroup1.Panel.Controls.Cast(Of Control))
            Dim lName As String = lLabel.Name
            ' "lblPERAVal" (length 10) gives Substring(3, 4) = "PERA". An lbl name without "Val"
            ' becomes "" and matches no property. A name without "lbl", such as OPS or TB, is
            ' looked up as it stands.
            If lName.StartsWith("lbl") Then lName = If(lName.EndsWith("Val"), lName.Substring(3, lName.Length - 6), "")
            Dim lProperty As System.Reflection.PropertyInfo = GetType(StatView).GetProperty(lName)
            ' Captions and any other controls that match no property keep their text.
            If lProperty Is Nothing Then Continue For
            Dim lValue As Object = lProperty.GetValue(mCurrentStat, Nothing)
            If TypeOf lValue Is Single Then
                ' These four ratios use two decimals and every other Single uses three, so 0.3125
                ' becomes "0.313" and an ERA of 3.456 becomes "3.46".
                lLabel.Text = CSng(lValue).ToString(If(lName = "PERA" OrElse lName = "PWHIP" OrElse lName = "PGFRatio" OrElse lName = "FRange", "0.00", "0.000"))
            Else
                lLabel.Text = lValue.ToString()
            End If
        Next
    End Sub

    Private Sub Filter1_FilterChanged() Handles Filter1.FilterChanged
        RefreshData()
    End Sub

    ''' <summary>
    ''' Each report menu item's Tag holds the report's file name; the viewer goes to the child form
    ''' manager, as on frmTeamStats.
    ''' </summary>
    Private Sub ContextMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The item's Tag holds the report file name that mReports is searched by.
        Dim lReport As Report = mReports.GetReportByFileName(CStr(DirectCast(sender, KryptonContextMenuItem).Tag))
        mChildFormManager.AddChildForm(New frmReportViewer(lReport))
    End Sub

#Region "IChildForm"
    ''' <summary>
    ''' Only one quick stats form is allowed, so MultipleFormName is empty and no toolstrip is
    ''' offered.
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
            Return Me.Text
        End Get
    End Property

    Public ReadOnly Property MultipleFormName() As String Implements IChildForm.MultipleFormName
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property ToolStrip() As System.Windows.Forms.ToolStrip Implements IChildForm.ToolStrip
        Get
            Return Nothing
        End Get
    End Property
#End Region

    Private Sub frmQuickStats_FormClosed(sender As Object, e As FormClosedEventArgs)
        ' Keeps the manager's list of open forms in step with the forms actually shown.
        mChildFormManager.RemoveFormFromList(Me)
    End Sub

    ''' <summary>
    ''' The button does nothing itself; reports open from the menu items wired in Load.
    ''' </summary>
    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click

    End Sub

    Private Sub cmQuickStats_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmQuickStats.Opening

    End Sub

    Private Sub H_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles H.Paint

    End Sub

    Private Sub KryptonGroup1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonGroup1.Paint

    End Sub

    Private Sub KryptonLabel25_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonLabel25.Paint

    End Sub

    Private Sub KryptonLabel26_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonLabel26.Paint

    End Sub

    Private Sub KryptonLabel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonLabel3.Paint

    End Sub

    Private Sub KryptonLabel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonLabel5.Paint

    End Sub

    Private Sub OPS_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles OPS.Paint

    End Sub

    Private Sub TB_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TB.Paint

    End Sub

End Class
