<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FieldingRecorder
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Me.pnlfield = New System.Windows.Forms.Panel
        Me.btn9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btn1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.lblFieldValues = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnFlyOut = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btnDoublePlay = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btnTriplePlay = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btnSAC = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.btnClear = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.btnSacFly = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.pnlfield.SuspendLayout()
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlfield
        '
        Me.pnlfield.BackgroundImage = My.Resources.Resources.field_icon1000x1000Color
        Me.pnlfield.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlfield.Controls.Add(Me.btn9)
        Me.pnlfield.Controls.Add(Me.btn7)
        Me.pnlfield.Controls.Add(Me.btn8)
        Me.pnlfield.Controls.Add(Me.btn5)
        Me.pnlfield.Controls.Add(Me.btn6)
        Me.pnlfield.Controls.Add(Me.btn4)
        Me.pnlfield.Controls.Add(Me.btn3)
        Me.pnlfield.Controls.Add(Me.btn2)
        Me.pnlfield.Controls.Add(Me.btn1)
        Me.pnlfield.Location = New System.Drawing.Point(0, 0)
        Me.pnlfield.Name = "pnlfield"
        Me.pnlfield.Size = New System.Drawing.Size(400, 400)
        Me.pnlfield.TabIndex = 0
        '
        'btn9
        '
        Me.btn9.Location = New System.Drawing.Point(297, 126)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(40, 40)
        Me.btn9.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn9.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn9.StateCheckedPressed.Border.Rounding = 2
        Me.btn9.StateCheckedPressed.Border.Width = 3
        Me.btn9.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn9.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn9.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn9.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn9.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn9.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn9.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.TabIndex = 29
        Me.btn9.Values.Text = "9"
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(57, 126)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(40, 40)
        Me.btn7.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn7.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn7.StateCheckedPressed.Border.Rounding = 2
        Me.btn7.StateCheckedPressed.Border.Width = 3
        Me.btn7.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn7.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn7.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn7.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn7.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn7.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn7.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.TabIndex = 28
        Me.btn7.Values.Text = "7"
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(184, 61)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(40, 40)
        Me.btn8.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn8.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn8.StateCheckedPressed.Border.Rounding = 2
        Me.btn8.StateCheckedPressed.Border.Width = 3
        Me.btn8.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn8.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn8.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn8.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn8.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn8.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn8.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.TabIndex = 27
        Me.btn8.Values.Text = "8"
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(109, 219)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(40, 40)
        Me.btn5.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn5.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn5.StateCheckedPressed.Border.Rounding = 2
        Me.btn5.StateCheckedPressed.Border.Width = 3
        Me.btn5.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn5.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn5.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn5.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn5.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn5.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn5.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.TabIndex = 26
        Me.btn5.Values.Text = "5"
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(134, 168)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(40, 40)
        Me.btn6.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn6.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn6.StateCheckedPressed.Border.Rounding = 2
        Me.btn6.StateCheckedPressed.Border.Width = 3
        Me.btn6.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn6.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn6.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn6.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn6.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn6.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn6.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.TabIndex = 25
        Me.btn6.Values.Text = "6"
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(227, 168)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(40, 40)
        Me.btn4.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn4.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn4.StateCheckedPressed.Border.Rounding = 2
        Me.btn4.StateCheckedPressed.Border.Width = 3
        Me.btn4.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn4.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn4.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn4.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn4.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn4.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn4.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.TabIndex = 24
        Me.btn4.Values.Text = "4"
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(268, 219)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(40, 40)
        Me.btn3.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn3.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn3.StateCheckedPressed.Border.Rounding = 2
        Me.btn3.StateCheckedPressed.Border.Width = 3
        Me.btn3.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn3.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn3.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn3.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn3.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn3.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn3.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.TabIndex = 23
        Me.btn3.Values.Text = "3"
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(184, 327)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(40, 40)
        Me.btn2.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn2.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn2.StateCheckedPressed.Border.Rounding = 2
        Me.btn2.StateCheckedPressed.Border.Width = 3
        Me.btn2.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn2.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn2.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn2.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn2.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn2.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn2.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.TabIndex = 22
        Me.btn2.Values.Text = "2"
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(184, 249)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(40, 40)
        Me.btn1.StateCheckedPressed.Border.Color1 = System.Drawing.Color.Black
        Me.btn1.StateCheckedPressed.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn1.StateCheckedPressed.Border.Rounding = 2
        Me.btn1.StateCheckedPressed.Border.Width = 3
        Me.btn1.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btn1.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btn1.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn1.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btn1.StateCommon.Border.DrawBorders = CType(((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.All), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btn1.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btn1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.TabIndex = 21
        Me.btn1.Values.Text = "1"
        '
        'lblFieldValues
        '
        Me.lblFieldValues.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFieldValues.AutoSize = False
        Me.lblFieldValues.Location = New System.Drawing.Point(0, 412)
        Me.lblFieldValues.Name = "lblFieldValues"
        Me.lblFieldValues.Size = New System.Drawing.Size(403, 35)
        Me.lblFieldValues.StateCommon.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldValues.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldValues.TabIndex = 1
        Me.lblFieldValues.Values.Text = ""
        '
        'btnFlyOut
        '
        Me.btnFlyOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFlyOut.Location = New System.Drawing.Point(430, 3)
        Me.btnFlyOut.Name = "btnFlyOut"
        Me.btnFlyOut.Size = New System.Drawing.Size(108, 39)
        Me.btnFlyOut.TabIndex = 2
        Me.btnFlyOut.Values.Text = "Fly Out"
        '
        'btnDoublePlay
        '
        Me.btnDoublePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDoublePlay.Location = New System.Drawing.Point(430, 48)
        Me.btnDoublePlay.Name = "btnDoublePlay"
        Me.btnDoublePlay.Size = New System.Drawing.Size(108, 39)
        Me.btnDoublePlay.TabIndex = 3
        Me.btnDoublePlay.Values.Text = "Double Play"
        '
        'btnTriplePlay
        '
        Me.btnTriplePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTriplePlay.Location = New System.Drawing.Point(430, 93)
        Me.btnTriplePlay.Name = "btnTriplePlay"
        Me.btnTriplePlay.Size = New System.Drawing.Size(108, 39)
        Me.btnTriplePlay.TabIndex = 4
        Me.btnTriplePlay.Values.Text = "Triple Play"
        '
        'btnSAC
        '
        Me.btnSAC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSAC.Location = New System.Drawing.Point(430, 138)
        Me.btnSAC.Name = "btnSAC"
        Me.btnSAC.Size = New System.Drawing.Size(108, 39)
        Me.btnSAC.TabIndex = 5
        Me.btnSAC.Values.Text = "SAC Bunt"
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.Location = New System.Drawing.Point(430, 287)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(108, 39)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Values.Text = "Clear"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(430, 405)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 39)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Values.Text = "OK"
        '
        'KryptonCheckSet1
        '
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnFlyOut)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnDoublePlay)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnTriplePlay)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnSAC)
        Me.KryptonCheckSet1.CheckButtons.Add(Me.btnSacFly)
        '
        'btnSacFly
        '
        Me.btnSacFly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSacFly.Location = New System.Drawing.Point(430, 183)
        Me.btnSacFly.Name = "btnSacFly"
        Me.btnSacFly.Size = New System.Drawing.Size(108, 39)
        Me.btnSacFly.TabIndex = 8
        Me.btnSacFly.Values.Text = "SAC Fly"
        '
        'FieldingRecorder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btnSacFly)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSAC)
        Me.Controls.Add(Me.btnTriplePlay)
        Me.Controls.Add(Me.btnDoublePlay)
        Me.Controls.Add(Me.btnFlyOut)
        Me.Controls.Add(Me.lblFieldValues)
        Me.Controls.Add(Me.pnlfield)
        Me.Name = "FieldingRecorder"
        Me.Size = New System.Drawing.Size(541, 447)
        Me.pnlfield.ResumeLayout(False)
        CType(Me.KryptonCheckSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlfield As System.Windows.Forms.Panel
    Friend WithEvents lblFieldValues As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btn1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnFlyOut As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnDoublePlay As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnTriplePlay As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnSAC As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnClear As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonCheckSet1 As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents btn9 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn7 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn8 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn5 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn6 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn4 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn3 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btn2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents btnSacFly As ComponentFactory.Krypton.Toolkit.KryptonCheckButton

End Class
