''' <summary>
''' The new-file wizard: the team settings of a newly created team file, saved into it.
''' </summary>
Public Class frmNewFileWizard

    Private mTeamInfo As TeamInfo

    Private Sub frmNewFileWizard_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The controls start from mTeamInfo's values; btnFinish_Click writes the edits into this
        ' same object and saves them.
        mTeamInfo = New TeamInfo(DBConnection)
        cmbBatOptions.DataSource = [Enum].GetValues(GetType(BattingOptions))
        cmbFieldOptions.DataSource = [Enum].GetValues(GetType(FieldingOptions))
        txtTeamName.Text = mTeamInfo.TeamName
        txtManagerName.Text = mTeamInfo.ManagerName
        numInnings.Value = mTeamInfo.Innings
        numERAInnings.Value = mTeamInfo.ERAInnings
        ' The lists hold enum values from GetValues, so the stored number is cast to the enum
        ' first; an Integer would match no item.
        cmbBatOptions.SelectedItem = CType(mTeamInfo.BatOptions, BattingOptions)
        cmbFieldOptions.SelectedItem = CType(mTeamInfo.FieldOptions, FieldingOptions)
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click
        mTeamInfo.TeamName = txtTeamName.Text.Trim()
        mTeamInfo.ManagerName = txtManagerName.Text.Trim()
        mTeamInfo.Innings = CInt(numInnings.Value)
        mTeamInfo.ERAInnings = CInt(numERAInnings.Value)
        ' CInt turns the chosen enum item back into a number, the form it was read in on load.
        mTeamInfo.BatOptions = CInt(cmbBatOptions.SelectedItem)
        mTeamInfo.FieldOptions = CInt(cmbFieldOptions.SelectedItem)
        mTeamInfo.Update()
        getTeamVariables()
        frmMain.EnableControls()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Closes without Update, so no edit is saved and DialogResult is not set to OK.
        Me.Close()
    End Sub
End Class
