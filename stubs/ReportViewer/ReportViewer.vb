' A plain stand-in for the report viewer control of Microsoft.Reporting.WinForms, which no package
' registry serves here. It holds only the members the program uses and lays out no .rdlc report:
' RefreshReport shows the report's name and the data of its first data source as a table.

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport()
        Friend ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 12, FontStyle.Bold)}
        Friend ReadOnly grdData As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}

        Public Sub New()
            Controls.Add(grdData)
            Controls.Add(lblTitle)
        End Sub

        ''' <summary>The report's name (its DisplayName, else its file name) and its first data source.</summary>
        Public Sub RefreshReport()
            lblTitle.Text = If(String.IsNullOrEmpty(LocalReport.DisplayName), LocalReport.ReportEmbeddedResource, LocalReport.DisplayName)
            grdData.DataSource = If(LocalReport.DataSources.Count = 0, Nothing, LocalReport.DataSources(0).Value)
        End Sub
    End Class

    Public Class LocalReport
        Public Property DisplayName As String = ""
        Public Property ReportEmbeddedResource As String = ""
        Public Property ReportPath As String = ""
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    End Class

    Public Class ReportDataSource
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class
End Namespace
