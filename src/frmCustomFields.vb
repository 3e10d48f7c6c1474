''' <summary>
''' A form for editing fifteen text values held by a TeamInfo object, five for each of batting,
''' pitching and fielding. On load it shows the batting panel and, when DBConnection is set, builds
''' mTeamInfo from it and fills each box from the matching property. Without a connection, every box
''' and the Save button are disabled instead. The three check buttons route through
''' ShowDataGridPanel to switch the visible panel. Save writes the trimmed box text back into
''' mTeamInfo, calls Update, then getTeamVariables, then closes the form.
''' </summary>
Public Class frmCustomFields
    Implements IChildForm


    Private Sub KryptonGroupBox1_Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
    Private Sub btnBatting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatting.Click
        ShowDataGridPanel(btnBatting)
    End Sub
    ''' <summary>
    ''' Docks the chosen panel to fill the form, shows it, brings it to the front and hides the
    ''' other two, so only one panel is ever visible; for example btnPitching shows pnlPitching and
    ''' hides pnlBatting and pnlFielding. A button other than these three leaves every panel as it
    ''' was.
    ''' </summary>
    Private Sub ShowDataGridPanel(ByVal btn As ComponentFactory.Krypton.Toolkit.KryptonCheckButton)
        If (btn Is btnBatting) Then
            pnlBatting.Dock = DockStyle.Fill
            pnlBatting.Visible = True
            pnlBatting.BringToFront()
            pnlPitching.Visible = False
            pnlFielding.Visible = False
        ElseIf (btn Is btnPitching) Then
            pnlPitching.Dock = DockStyle.Fill
            pnlPitching.Visible = True
            pnlPitching.BringToFront()
            pnlBatting.Visible = False
            pnlFielding.Visible = False
        ElseIf (btn Is btnFielding) Then
            pnlFielding.Dock = DockStyle.Fill
            pnlFielding.Visible = True
            pnlFielding.BringToFront()
            pnlBatting.Visible = False
            pnlPitching.Visible = False
        End If

    End Sub
    Private Sub btnPitching_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPitching.Click
        ShowDataGridPanel(btnPitching)
    End Sub
    Private Sub btnFielding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFielding.Click
        ShowDataGridPanel(btnFielding)
    End Sub

    ''' <summary>
    ''' Batting is shown first on every load, whatever button was last checked in the designer.
    ''' </summary>
    Private Sub frmCustomFields_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowDataGridPanel(btnBatting)

        ' mTeamInfo is created only in this branch, so the else branch must disable btnSave;
        ' otherwise btnSave_Click would dereference a Nothing mTeamInfo.
        If (Not DBConnection Is Nothing) Then
            ' The constructor receives the open connection, and its properties supply each box's
            ' starting text.
            mTeamInfo = New TeamInfo(DBConnection)
            txtBatting1.Text = mTeamInfo.Batting1
            txtBatting2.Text = mTeamInfo.Batting2
            txtBatting3.Text = mTeamInfo.Batting3
            txtBatting4.Text = mTeamInfo.Batting4
            txtBatting5.Text = mTeamInfo.Batting5
            txtPitching1.Text = mTeamInfo.Pitching1
            txtPitching2.Text = mTeamInfo.Pitching2
            txtPitching3.Text = mTeamInfo.Pitching3
            txtPitching4.Text = mTeamInfo.Pitching4
            txtPitching5.Text = mTeamInfo.Pitching5
            txtFielding1.Text = mTeamInfo.Fielding1
            txtFielding2.Text = mTeamInfo.Fielding2
            txtFielding3.Text = mTeamInfo.Fielding3
            txtFielding4.Text = mTeamInfo.Fielding4
            txtFielding5.Text = mTeamInfo.Fielding5
        Else
            txtBatting1.Enabled = False
            txtBatting2.Enabled = False
            txtBatting3.Enabled = False
            txtBatting4.Enabled = False
            txtBatting5.Enabled = False
            txtPitching1.Enabled = False
            txtPitching2.Enabled = False
            txtPitching3.Enabled = False
            txtPitching4.Enabled = False
            txtPitching5.Enabled = False
            txtFielding1.Enabled = False
            txtFielding2.Enabled = False
            txtFielding3.Enabled = False
            txtFielding4.Enabled = False
            txtFielding5.Enabled = False
            btnSave.Enabled = False

        End If

    End Sub

    Private mChildFormManager As ChildFormManager
    ''' <summary>
    ''' Set only by the load handler when a connection exists, and read again by btnSave_Click.
    ''' </summary>
    Private mTeamInfo As TeamInfo
    ''' <summary>
    ''' Returns False for this form, and MultipleFormName returns Nothing alongside it.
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

    ''' <summary>
    ''' Returns the form caption, so changing Text also changes the name reported to IChildForm
    ''' callers.
    ''' </summary>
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

    ''' <summary>
    ''' Not part of IChildForm; it ignores formName and always returns False.
    ''' </summary>
    Public ReadOnly Property MutipleFormNameExists(ByVal formName As String) As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, so the form supplies no ToolStrip through the interface.
    ''' </summary>
    Public ReadOnly Property ToolStrip() As System.Windows.Forms.ToolStrip Implements IChildForm.ToolStrip
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Closes without saving: box edits reach mTeamInfo only in btnSave_Click, so they are dropped
    ''' here.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Close()
    End Sub
    Private Sub txtBatting5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBatting5.TextChanged

    End Sub
    ''' <summary>
    ''' Each value is trimmed before storing, so "  HR " becomes "HR" and a box holding only spaces
    ''' stores an empty string.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ''Batting
        mTeamInfo.Batting1 = txtBatting1.Text.Trim()
        mTeamInfo.Batting2 = txtBatting2.Text.Trim()
        mTeamInfo.Batting3 = txtBatting3.Text.Trim()
        mTeamInfo.Batting4 = txtBatting4.Text.Trim()
        mTeamInfo.Batting5 = txtBatting5.Text.Trim()
        ''Pitching
        mTeamInfo.Pitching1 = txtPitching1.Text.Trim()
        mTeamInfo.Pitching2 = txtPitching2.Text.Trim()
        mTeamInfo.Pitching3 = txtPitching3.Text.Trim()
        mTeamInfo.Pitching4 = txtPitching4.Text.Trim()
        mTeamInfo.Pitching5 = txtPitching5.Text.Trim()
        ''Fielding
        mTeamInfo.Fielding1 = txtFielding1.Text.Trim()
        mTeamInfo.Fielding2 = txtFielding2.Text.Trim()
        mTeamInfo.Fielding3 = txtFielding3.Text.Trim()
        mTeamInfo.Fielding4 = txtFielding4.Text.Trim()
        mTeamInfo.Fielding5 = txtFielding5.Text.Trim()
        ' Update runs once, after all fifteen properties are assigned; getTeamVariables follows
        ' it, and the form closes only after both calls return.
        mTeamInfo.Update()
        getTeamVariables()
        Me.Close()
    End Sub

End Class
