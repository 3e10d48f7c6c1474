Imports System.Reflection

''' <summary>Export writes a CSV of the chosen data with only the ticked fields.</summary>
Public Class ExportTests
    Implements IDisposable

    ''' <summary>Leaves no team file open for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only clears the shared connection reference; it does not call Close on it.
        DBConnection = Nothing
    End Sub

    ''' <summary>Clicks Save, answering the save dialog with fileName.</summary>
    Private Shared Sub SaveAs(ByVal f As frmExport, ByVal fileName As String)
        ' Reads a private instance field of the runtime's FileDialog, by name, from the form's
        ' SaveFileDialog1, so the test can reach the dialog's own name box and Save button.
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.SaveFileDialog1)
        ' The timer ticks on the UI thread while the modal dialog runs its own message loop. This
        ' lets it answer the dialog that btnSave opens; without it, PerformClick would not return.
        Using answer As New Timer() With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        ' Stopped first, so the tick answers the dialog only once
                                        ' even if the dialog stays open.
                                        answer.Stop()
                                        CType(field("fileNameComboBox"), ComboBox).Text = fileName
                                        CType(field("openSaveButton"), Button).PerformClick()
                                    End Sub
            answer.Start()
            f.btnSave.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesOnlyTheTickedFields()
        Dim dir As String = Path.GetDirectoryName(OpenSample())
        Dim f As New frmExport()
        f.Show()
        f.cmbData.SelectedItem = "Players"
        ' OfType is deferred, so each Single call below searches the panel's controls as they are
        ' at that moment, including after cmbData changes to Stats.
        Dim boxes = f.pnlExportFields.Controls.OfType(Of ComponentFactory.Krypton.Toolkit.KryptonCheckBox)()
        boxes.Single(Function(c) c.Text = "First Name").Checked = False
        SaveAs(f, Path.Combine(dir, "players.csv"))
        Dim lines() As String = File.ReadAllLines(Path.Combine(dir, "players.csv"))
        ' Each field is quoted and followed by a comma, the last one too, so with First Name
        ' unticked the header holds two names and a trailing comma.
        Assert.Equal("""Number"",""Last Name"",", lines(0))
        Assert.Equal("""13"",""Brooks"",", lines(1))

        f.cmbData.SelectedItem = "Stats"
        boxes.Single(Function(c) c.Text = "PA").Checked = False
        SaveAs(f, Path.Combine(dir, "stats.csv"))
        lines = File.ReadAllLines(Path.Combine(dir, "stats.csv"))
        ' Twenty lines means the header plus nineteen data rows.
        Assert.Equal(20, lines.Length)
        Assert.StartsWith("""PlayerName"",""Game"",""Opponent"",""Location"",""Season"",""G"",""BB"",", lines(0))
        ' The expected date is built with the current culture's short-date format, so it matches
        ' whatever the machine's settings produce.
        Assert.StartsWith("""Evan Brooks"",""" & #4/11/2026#.ToShortDateString() & " vs Eastside Eagles"",""Eastside Eagles"",""Riverside Park"",""2026"",""1"",""1"",", lines(1))
        f.Close()
    End Sub

    Private Class TaggedRow
        ''' <summary>
        ''' The property carries both an Exportable and a Description attribute. The test expects
        ''' one column from it.
        ''' </summary>
        <Exportable("Name", "", "Name"), ComponentModel.Description("the player's name")> Public Property Name As String
    End Class

    ''' <summary>Other attributes on an exported property add no column and stop nothing.</summary>
    <Fact>
    Public Sub OtherAttributesAreLeftOutOfTheColumns()
        Dim ed As New ExportData(GetType(TaggedRow))
        Assert.Equal({"Name"}, ed.ExportItemList.Select(Function(i) i.DisplayName).ToArray())
    End Sub
End Class
