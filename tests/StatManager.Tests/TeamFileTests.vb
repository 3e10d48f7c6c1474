Imports VistaDB.Provider

''' <summary>
''' Opening, creating and setting up a team file, custom field names, and
''' Module1's team-file calls.
''' </summary>
Public Class TeamFileTests

    ''' <summary>
    ''' Runs one SQL text on its own connection to the named file, apart from the program's
    ''' DBConnection, and returns the first value of the first row; Finally closes the connection
    ''' even when the statement fails.
    ''' </summary>
    Private Shared Function Scalar(ByVal fileName As String, ByVal sql As String) As Object
        Dim conn As New VistaDBConnection("Data Source=" & fileName)
        conn.Open()
        Try
            Return New VistaDBCommand(sql, conn).ExecuteScalar()
        Finally
            conn.Close()
        End Try
    End Function

    <Fact>
    Public Sub LastUsedFileOnTheChooserOpensTheTeamFile()
        Dim fileName As String = NewSampleFile()
        ' The chooser's last-used button reads LastFile1, so its text names the sample file.
        Global.StatManager.My.MySettings.Default.LastFile1 = fileName
        ' The shared controller is set before the chooser is made, and Finally disposes it even
        ' when a step fails.
        mStatMgrOnlineController = New StatManager.StatManagerOnline.StatMgrOnlineController()
        Try
            Using frm As New frmChooseFile2()
                frm.Show()
                Assert.Contains("sample.vdb3", frm.btnOpenLastUsed.Text)
                frm.btnOpenLastUsed.PerformClick()
            End Using
        Finally
            mStatMgrOnlineController.Dispose()
        End Try
        ' Opening from the chooser set the program's connection and team variables, and the file
        ' stays first in the recent list.
        Assert.Equal(fileName, DBConnection.DataSource)
        Assert.Equal("Riverside Hawks", TeamVariables("TeamName"))
        Assert.Equal(fileName, Global.StatManager.My.MySettings.Default.LastFile1)
    End Sub

    <Fact>
    Public Sub RecentFilesKeepSixNewestFirst()
        Dim sample As String = NewSampleFile()
        Dim names As New List(Of String)
        For Each letter As String In New String() {"A", "B", "C", "D", "E", "F", "G"}
            Dim copy As String = Path.Combine(Path.GetDirectoryName(sample), letter & ".vdb3")
            File.Copy(sample, copy)
            names.Add(copy)
        Next
        With Global.StatManager.My.MySettings.Default
            ' Slots 1 to 6 start as A to F, while G is on disk but not listed.
            .LastFile1 = names(0) : .LastFile2 = names(1) : .LastFile3 = names(2)
            .LastFile4 = names(3) : .LastFile5 = names(4) : .LastFile6 = names(5)
        End With
        Dim recent As Func(Of String) = Function() String.Join(",", {Global.StatManager.My.MySettings.Default.LastFile1, Global.StatManager.My.MySettings.Default.LastFile2, Global.StatManager.My.MySettings.Default.LastFile3, Global.StatManager.My.MySettings.Default.LastFile4, Global.StatManager.My.MySettings.Default.LastFile5, Global.StatManager.My.MySettings.Default.LastFile6}.Select(Function(f) Path.GetFileNameWithoutExtension(f)))

        ' Opening a listed file moves it to the front and keeps the others in order: D, A, B, C,
        ' E, F.
        Assert.True(OpenTeamFile(names(3)))
        Assert.Equal("D,A,B,C,E,F", recent())
        ' An unlisted file goes first, and F, the last, drops out of the six slots.
        Assert.True(OpenTeamFile(names(6)))
        Assert.Equal("G,D,A,B,C,E", recent())
        ' Replacing a name rewrites its slot in place without reordering.
        ReplaceLastUsedFileName(names(0), Path.Combine(Path.GetDirectoryName(sample), "Z.vdb3"))
        Assert.Equal("G,D,Z,B,C,E", recent())
    End Sub

    <Fact>
    Public Sub MissingInvalidAndOtherSportFilesAreRefusedWithTheirMessages()
        Dim sample As String = NewSampleFile()
        Dim notATeamFile As String = Path.Combine(Path.GetDirectoryName(sample), "notes.vdb3")
        File.WriteAllText(notATeamFile, "not a team file")
        Dim otherSport As String = Path.Combine(Path.GetDirectoryName(sample), "softball.vdb3")
        File.Copy(sample, otherSport)
        ' Marking the copy's sport as 'SB' turns an otherwise valid team file into one for another
        ' sport.
        Scalar(otherSport, "UPDATE TeamInfo SET ti_value = 'SB' WHERE ti_name = 'Sport'")

        Dim results As New List(Of Boolean)
        ' Messages answers each box and returns the texts in the order shown; each refusal returns
        ' False and shows exactly one message.
        Dim texts As List(Of String) = Messages(Sub()
                                                    results.Add(OpenTeamFile(sample & ".missing"))
                                                    results.Add(OpenTeamFile(notATeamFile))
                                                    results.Add(OpenTeamFile(otherSport))
                                                End Sub)
        Assert.Equal({False, False, False}, results)
        Assert.Equal(3, texts.Count)
        Assert.Contains("does not exist", texts(0))
        Assert.Contains("not a valid database file", texts(1))
        Assert.Contains("another sport", texts(2))
    End Sub

    <Fact>
    Public Sub OpeningAnOlderFileUpgradesItToTheCurrentVersion()
        Dim sample As String = NewSampleFile()
        ' Setting the stored version back to 1.1 makes OpenDB upgrade the file, writing 4.1 into
        ' TeamInfo.
        Scalar(sample, "UPDATE TeamInfo SET ti_value = '1.1' WHERE ti_name = 'DBVersion'")
        OpenDB(sample)
        Assert.Equal("4.1", Scalar(sample, "SELECT ti_value FROM TeamInfo WHERE ti_name = 'DBVersion'"))
    End Sub

    <Fact>
    Public Sub NewFileIsCreatedAndSetUpThroughTheWizard()
        Dim fileName As String = Path.Combine(NewFolder(), "new.vdb3")
        ' NewDB creates the file, which OpenTeamFile accepts before the wizard fills in its team
        ' settings.
        NewDB(fileName)
        Assert.True(OpenTeamFile(fileName))
        Using wizard As New frmNewFileWizard()
            wizard.Show()
            wizard.txtTeamName.Text = "Lakeside Owls"
            wizard.txtManagerName.Text = "Dana Hill"
            wizard.numInnings.Value = 7
            wizard.cmbBatOptions.SelectedItem = BattingOptions.DH
            wizard.btnFinish.PerformClick()
        End Using
        ' TeamInfo reads the saved values through a fresh connection; the wizard also stored a
        ' team GUID, and InningsPerGame returns the new 7.
        Dim tinfo As New TeamInfo(OpenDB(fileName))
        Assert.Equal("Lakeside Owls", tinfo.TeamName)
        Assert.Equal("Dana Hill", tinfo.ManagerName)
        Assert.Equal(7, tinfo.Innings)
        Assert.Equal(CInt(BattingOptions.DH), tinfo.BatOptions)
        Assert.False(String.IsNullOrEmpty(tinfo.TeamGUID))
        Assert.Equal(7, InningsPerGame())
    End Sub

    <Fact>
    Public Sub CustomFieldNamesAreSavedAndReadBack()
        OpenSample()
        Using frm As New frmCustomFields()
            frm.Show()
            Assert.Equal("Bunts", frm.txtBatting1.Text)
            ' Surrounding spaces are trimmed on save.
            frm.txtPitching2.Text = " Pickoffs "
            frm.txtFielding5.Text = "Assists Outfield"
            frm.btnSave.PerformClick()
        End Using
        ' Saving updates TeamVariables at once as well as the file, and fields left alone, such as
        ' Batting1, keep their names.
        Assert.Equal("Pickoffs", TeamVariables("Pitching2"))
        Dim tinfo As New TeamInfo(DBConnection)
        Assert.Equal("Pickoffs", tinfo.Pitching2)
        Assert.Equal("Assists Outfield", tinfo.Fielding5)
        Assert.Equal("Bunts", tinfo.Batting1)
    End Sub

    <Fact>
    Public Sub DuplicateStatsRowsAreRemovedKeepingTheFirst()
        Dim sample As String = OpenSample()
        ' The lowest st_id marks the first row for game 1 and player 3, and two more rows for the
        ' same pair are added in one call.
        Dim firstId As Object = Scalar(sample, "SELECT MIN(st_id) FROM Stats WHERE st_game_id = 1 AND st_player_id = 3")
        Scalar(sample, "INSERT INTO Stats (st_game_id, st_player_id, st_pa) VALUES (1, 3, 9); INSERT INTO Stats (st_game_id, st_player_id, st_pa) VALUES (1, 3, 8)")
        ' FixAllGameStats keeps only that first row and leaves game 1 with its nine rows, one per
        ' player.
        FixAllGameStats()
        Assert.Equal(1, CInt(Scalar(sample, "SELECT COUNT(*) FROM Stats WHERE st_game_id = 1 AND st_player_id = 3")))
        Assert.Equal(firstId, Scalar(sample, "SELECT st_id FROM Stats WHERE st_game_id = 1 AND st_player_id = 3"))
        Assert.Equal(9, CInt(Scalar(sample, "SELECT COUNT(*) FROM Stats WHERE st_game_id = 1")))
    End Sub

    <Fact>
    Public Sub XmlExportAndImportCarryEveryTable()
        Dim sample As String = OpenSample()
        Dim xmlFile As String = Path.Combine(Path.GetDirectoryName(sample), "team.xml")
        Dim copy As String = Path.Combine(Path.GetDirectoryName(sample), "copy.vdb3")
        ExportDataToXML(DBConnection, xmlFile)
        ' The XML export is imported into a new file, and each listed table must match the sample
        ' in row count.
        ImportXMLDataToFile(xmlFile, copy)
        For Each table As String In New String() {"Players", "Games", "Stats", "GameLineup", "TeamInfo", "Opponents"}
            Assert.Equal(Scalar(sample, "SELECT COUNT(*) FROM " & table), Scalar(copy, "SELECT COUNT(*) FROM " & table))
        Next
        Assert.Equal("Riverside Hawks", Scalar(copy, "SELECT ti_value FROM TeamInfo WHERE ti_name = 'TeamName'"))
    End Sub
End Class
