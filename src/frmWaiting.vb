Public Class frmWaiting
    Private m_MethodToCall As Threading.ThreadStart

    Private mReadyToStop As Boolean = False
    Public Sub New(ByVal methodToCall As Threading.ThreadStart, ByVal formHeader As String, ByVal description As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_MethodToCall = methodToCall
        Me.Text = formHeader
        lblWaitText.Text = description
        ' Showing the form here raises Load at once, so the constructor returns only after the
        ' passed method has finished.
        Me.Show()

    End Sub


    Private Sub frmWaiting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim updateProgressBarThread As New Threading.Thread(AddressOf UpdateProgressBarValue)
        updateProgressBarThread.Start()

        Dim lThread As New Threading.Thread(m_MethodToCall)

        lThread.Start()
        ' Blocks until the passed method returns.
        lThread.Join()
        mReadyToStop = True
    End Sub

    Private Sub UpdateProgressBarValue()
        Do While (mReadyToStop)
            pbProgressBar.Value += 20
            System.Threading.Thread.Sleep(250)
        Loop

        Me.Close()
    End Sub


End Class
