Imports Microsoft.Reporting.WinForms

''' <summary>
''' Shows one report: its data is the team file's stats read for the report's grouping, with the
''' report's total row, handed to the report viewer as the data source "StatView".
''' </summary>
Public Class frmReportViewer
    Inherits System.Windows.Forms.Form
    Implements IChildForm

    Friend WithEvents ReportViewer1 As New ReportViewer With {.Dock = DockStyle.Fill}
    Private mReport As Report
    Private mChildFormManager As ChildFormManager

    Public Sub New(ByVal report As Report)
        mReport = report
        Me.Text = report.ReportName
        Me.Icon = ICON_ICON
        Me.ClientSize = New Size(800, 500)
        Me.Controls.Add(ReportViewer1)
    End Sub

    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim lStats As New StatViewCollection(DBConnection)
        lStats.ShowTotalRow = mReport.ShowTotalRow
        lStats.GetStats(New StatViewFilter With {.GroupBy = CType(mReport.GroupBy, StatViewFilter.StatViewFilterGroupBy)})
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
