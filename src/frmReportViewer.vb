Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows one report: its data is the team file's stats read with the Filter above it (the choices
''' the report's FilterOptions name) for the report's grouping, with the report's total row, handed
''' to the report viewer as the data source "StatView".
''' </summary>
Public Class frmReportViewer
    Inherits System.Windows.Forms.Form
    Implements IChildForm

    Friend WithEvents ReportViewer1 As New ReportViewer With {.Dock = DockStyle.Fill}
    Friend WithEvents Filter1 As New Filter With {.Dock = DockStyle.Top, .Height = 100}
    Private mReport As Report
    Private mChildFormManager As ChildFormManager

    Public Sub New(ByVal report As Report)
        mReport = report
        Me.Text = report.ReportName
        Me.Icon = ICON_ICON
        Me.ClientSize = New Size(800, 500)
        Me.Controls.Add(ReportViewer1)
        Me.Controls.Add(Filter1)
    End Sub

    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Filter1.DBConn = DBConnection
        Filter1.ShowGroupBy = mReport.FilterOptionsGroupBy : Filter1.ShowSortBy = mReport.FilterOptionsSortBy
        Filter1.ShowPlayer = mReport.FilterOptionsPlayer : Filter1.ShowGame = mReport.FilterOptionsGame
        Filter1.ShowOpponent = mReport.FilterOptionsOpponent : Filter1.ShowSeason = mReport.FilterOptionsSeason
        Filter1.ShowLocation = mReport.FilterOptionsLocation : Filter1.ShowDate = mReport.FilterOptionsDate
        Filter1.ShowFilter()
        Filter1.StatViewFilter.GroupBy = CType(mReport.GroupBy, StatViewFilter.StatViewFilterGroupBy)
        Filter1_FilterChanged()
    End Sub

    ''' <summary>Reads the report again with the filter's choices, keeping its grouping and total row.</summary>
    Private Sub Filter1_FilterChanged() Handles Filter1.FilterChanged
        Dim lStats As New StatViewCollection(DBConnection)
        lStats.ShowTotalRow = mReport.ShowTotalRow
        lStats.GetStats(Filter1.StatViewFilter)
        ReportViewer1.LocalReport.DisplayName = mReport.ReportName
        ReportViewer1.LocalReport.ReportEmbeddedResource = mReport.ReportFileName
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("StatView", lStats))
        ReportViewer1.RefreshReport()
    End Sub

#Region "IChildForm"
    ''' <summary>Several reports may be open at once.</summary>
    Public ReadOnly Property AllowMultiple() As Boolean Implements IChildForm.AllowMultiple
        Get
            Return True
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
            Return mReport.ReportName
        End Get
    End Property

    Public ReadOnly Property ToolStrip() As ToolStrip Implements IChildForm.ToolStrip
        Get
            Return Nothing
        End Get
    End Property
#End Region
End Class
