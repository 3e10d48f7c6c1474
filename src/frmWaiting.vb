''' <summary>
''' Shows a waiting dialog while a supplied ThreadStart runs on a worker thread; the constructor
''' stores it, sets the caption and description, and calls Show, which raises Load. Load starts a
''' thread that steps the progress bar 0, 20, … 100, 0 every 250 ms via Invoke, then runs the method
''' while pumping messages every 50 ms. Finally it sets mReadyToStop, ending that loop, which closes
''' the form through BeginInvoke.
''' </summary>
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
        Me.Show()

    End Sub


    Private Sub frmWaiting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim updateProgressBarThread As New Threading.Thread(AddressOf UpdateProgressBarValue)
        updateProgressBarThread.Start()

        Dim lThread As New Threading.Thread(m_MethodToCall)

        lThread.Start()
        ' Waits until the passed method returns, keeping the form painted.
        Do While Not lThread.Join(50)
            Application.DoEvents()
        Loop
        mReadyToStop = True
    End Sub

    Private Sub UpdateProgressBarValue()
        Do While (Not mReadyToStop)
            Me.Invoke(New MethodInvoker(Sub() pbProgressBar.Value = (pbProgressBar.Value + 20) Mod 120))
            System.Threading.Thread.Sleep(250)
        Loop

        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
    End Sub


End Class
