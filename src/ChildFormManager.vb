''' <summary>
''' Keeps the screens open inside the main window. A screen that does not allow several copies is
''' brought to the front instead of being opened again.
''' </summary>
Public Class ChildFormManager

    Private mParent As Form
    Private mForms As New List(Of IChildForm)

    Public Sub New(ByVal parent As Form)
        mParent = parent
    End Sub

    Public ReadOnly Property Forms() As List(Of IChildForm)
        Get
            Return mForms
        End Get
    End Property

    ''' <summary>
    ''' When frm does not allow several copies and an open form of the same runtime type exists,
    ''' that form is activated and raised and frm is disposed, so the caller must not use frm
    ''' afterwards.
    ''' </summary>
    Public Sub AddChildForm(ByVal frm As IChildForm)
        If Not frm.AllowMultiple Then
            For Each f As IChildForm In mForms
                If f.GetType() Is frm.GetType() Then
                    CType(f, Form).Activate()
                    CType(f, Form).BringToFront()
                    CType(frm, Form).Dispose()
                    Exit Sub
                End If
            Next
        End If
        frm.ChildFormManager = Me
        mForms.Add(frm)
        Dim lForm As Form = CType(frm, Form)
        ' The FormClosed handler takes the form out of mForms, so a closed form leaves the list
        ' without the caller doing anything.
        AddHandler lForm.FormClosed, AddressOf ChildFormClosed
        lForm.MdiParent = mParent
        lForm.Show()
        lForm.BringToFront()
    End Sub

    Public Sub RemoveFormFromList(ByVal frm As IChildForm)
        mForms.Remove(frm)
    End Sub

    Public Sub CloseAll()
        ' ToArray takes a copy because each Close raises FormClosed, which removes the form from
        ' mForms while the loop runs.
        For Each f As IChildForm In mForms.ToArray()
            CType(f, Form).Close()
        Next
    End Sub

    Private Sub ChildFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        RemoveFormFromList(CType(sender, IChildForm))
    End Sub
End Class
