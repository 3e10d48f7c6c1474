<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox7 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox8 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox9 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox10 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox11 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox12 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox13 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox14 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox15 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox16 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox17 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox18 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox19 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox20 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox21 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox22 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox23 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox24 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox25 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.KryptonContextMenuCheckBox26 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox()
        Me.SuspendLayout()
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.KryptonContextMenu = Me.KryptonContextMenu1
        Me.KryptonDropButton1.Location = New System.Drawing.Point(77, 58)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.Size = New System.Drawing.Size(161, 23)
        Me.KryptonDropButton1.Splitter = False
        Me.KryptonDropButton1.TabIndex = 0
        Me.KryptonDropButton1.Values.Text = "KryptonDropButton1"
        '
        'KryptonContextMenu1
        '
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuCheckBox1, Me.KryptonContextMenuCheckBox2, Me.KryptonContextMenuCheckBox3, Me.KryptonContextMenuCheckBox4, Me.KryptonContextMenuCheckBox5, Me.KryptonContextMenuCheckBox6, Me.KryptonContextMenuCheckBox7, Me.KryptonContextMenuCheckBox8, Me.KryptonContextMenuCheckBox9, Me.KryptonContextMenuCheckBox10, Me.KryptonContextMenuCheckBox11, Me.KryptonContextMenuCheckBox12, Me.KryptonContextMenuCheckBox13, Me.KryptonContextMenuCheckBox14, Me.KryptonContextMenuCheckBox15, Me.KryptonContextMenuCheckBox16, Me.KryptonContextMenuCheckBox17, Me.KryptonContextMenuCheckBox18, Me.KryptonContextMenuCheckBox19, Me.KryptonContextMenuCheckBox20, Me.KryptonContextMenuCheckBox21, Me.KryptonContextMenuCheckBox22, Me.KryptonContextMenuCheckBox23, Me.KryptonContextMenuCheckBox24, Me.KryptonContextMenuCheckBox25, Me.KryptonContextMenuCheckBox26})
        '
        'KryptonContextMenuCheckBox1
        '
        Me.KryptonContextMenuCheckBox1.ExtraText = ""
        '
        'KryptonContextMenuCheckBox2
        '
        Me.KryptonContextMenuCheckBox2.ExtraText = ""
        '
        'KryptonContextMenuCheckBox3
        '
        Me.KryptonContextMenuCheckBox3.ExtraText = ""
        '
        'KryptonContextMenuCheckBox4
        '
        Me.KryptonContextMenuCheckBox4.ExtraText = ""
        '
        'KryptonContextMenuCheckBox5
        '
        Me.KryptonContextMenuCheckBox5.ExtraText = ""
        '
        'KryptonContextMenuCheckBox6
        '
        Me.KryptonContextMenuCheckBox6.ExtraText = ""
        '
        'KryptonContextMenuCheckBox7
        '
        Me.KryptonContextMenuCheckBox7.ExtraText = ""
        '
        'KryptonContextMenuCheckBox8
        '
        Me.KryptonContextMenuCheckBox8.ExtraText = ""
        '
        'KryptonContextMenuCheckBox9
        '
        Me.KryptonContextMenuCheckBox9.ExtraText = ""
        '
        'KryptonContextMenuCheckBox10
        '
        Me.KryptonContextMenuCheckBox10.ExtraText = ""
        '
        'KryptonContextMenuCheckBox11
        '
        Me.KryptonContextMenuCheckBox11.ExtraText = ""
        '
        'KryptonContextMenuCheckBox12
        '
        Me.KryptonContextMenuCheckBox12.ExtraText = ""
        '
        'KryptonContextMenuCheckBox13
        '
        Me.KryptonContextMenuCheckBox13.ExtraText = ""
        '
        'KryptonContextMenuCheckBox14
        '
        Me.KryptonContextMenuCheckBox14.ExtraText = ""
        '
        'KryptonContextMenuCheckBox15
        '
        Me.KryptonContextMenuCheckBox15.ExtraText = ""
        '
        'KryptonContextMenuCheckBox16
        '
        Me.KryptonContextMenuCheckBox16.ExtraText = ""
        '
        'KryptonContextMenuCheckBox17
        '
        Me.KryptonContextMenuCheckBox17.ExtraText = ""
        '
        'KryptonContextMenuCheckBox18
        '
        Me.KryptonContextMenuCheckBox18.ExtraText = ""
        '
        'KryptonContextMenuCheckBox19
        '
        Me.KryptonContextMenuCheckBox19.ExtraText = ""
        '
        'KryptonContextMenuCheckBox20
        '
        Me.KryptonContextMenuCheckBox20.ExtraText = ""
        '
        'KryptonContextMenuCheckBox21
        '
        Me.KryptonContextMenuCheckBox21.ExtraText = ""
        '
        'KryptonContextMenuCheckBox22
        '
        Me.KryptonContextMenuCheckBox22.ExtraText = ""
        '
        'KryptonContextMenuCheckBox23
        '
        Me.KryptonContextMenuCheckBox23.ExtraText = ""
        '
        'KryptonContextMenuCheckBox24
        '
        Me.KryptonContextMenuCheckBox24.ExtraText = ""
        '
        'KryptonContextMenuCheckBox25
        '
        Me.KryptonContextMenuCheckBox25.ExtraText = ""
        '
        'KryptonContextMenuCheckBox26
        '
        Me.KryptonContextMenuCheckBox26.ExtraText = ""
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.KryptonDropButton1)
        Me.Name = "Form2"
        Me.Text = "Form2"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonDropButton1 As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents KryptonContextMenu1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox7 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox8 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox9 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox10 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox11 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox12 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox13 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox14 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox15 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox16 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox17 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox18 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox19 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox20 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox21 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox22 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox23 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox24 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox25 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
    Friend WithEvents KryptonContextMenuCheckBox26 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
End Class
