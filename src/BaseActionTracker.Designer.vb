<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseActionTracker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseActionTracker))
        Me.btnFirstOut = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnFirstSafe = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnSecondSafe = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnSecondOut = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnThirdSafe = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnThirdOut = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnHomeSafe = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.btnHomeOut = New ComponentFactory.Krypton.Toolkit.KryptonButton

        Me.SuspendLayout()
        '
        'btnFirstOut
        '
        Me.btnFirstOut.Location = New System.Drawing.Point(326, 177)
        Me.btnFirstOut.Name = "btnFirstOut"
        Me.btnFirstOut.Size = New System.Drawing.Size(71, 50)
        Me.btnFirstOut.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnFirstOut.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnFirstOut.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnFirstOut.StateCommon.Border.Color1 = System.Drawing.Color.Red
        Me.btnFirstOut.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnFirstOut.StateCommon.Border.Width = 3
        Me.btnFirstOut.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Red
        Me.btnFirstOut.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirstOut.TabIndex = 4
        Me.btnFirstOut.Values.Text = "Out"
        Me.btnFirstOut.Visible = False

        '
        'btnFirstSafe
        '
        Me.btnFirstSafe.Location = New System.Drawing.Point(255, 177)
        Me.btnFirstSafe.Name = "btnFirstSafe"
        Me.btnFirstSafe.Size = New System.Drawing.Size(71, 50)
        Me.btnFirstSafe.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnFirstSafe.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnFirstSafe.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnFirstSafe.StateCommon.Border.Color1 = System.Drawing.Color.Black
        Me.btnFirstSafe.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnFirstSafe.StateCommon.Border.Width = 3
        Me.btnFirstSafe.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnFirstSafe.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirstSafe.TabIndex = 5
        Me.btnFirstSafe.Values.Text = "Safe"
        Me.btnFirstSafe.Visible = False
        '
        'btnSecondSafe
        '
        Me.btnSecondSafe.Location = New System.Drawing.Point(135, 47)
        Me.btnSecondSafe.Name = "btnSecondSafe"
        Me.btnSecondSafe.Size = New System.Drawing.Size(71, 50)
        Me.btnSecondSafe.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSecondSafe.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSecondSafe.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnSecondSafe.StateCommon.Border.Color1 = System.Drawing.Color.Black
        Me.btnSecondSafe.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnSecondSafe.StateCommon.Border.Width = 3
        Me.btnSecondSafe.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnSecondSafe.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSecondSafe.TabIndex = 8
        Me.btnSecondSafe.Values.Text = "Safe"
        Me.btnSecondSafe.Visible = False
        '
        'btnSecondOut
        '
        Me.btnSecondOut.Location = New System.Drawing.Point(206, 47)
        Me.btnSecondOut.Name = "btnSecondOut"
        Me.btnSecondOut.Size = New System.Drawing.Size(71, 50)
        Me.btnSecondOut.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnSecondOut.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnSecondOut.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnSecondOut.StateCommon.Border.Color1 = System.Drawing.Color.Red
        Me.btnSecondOut.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnSecondOut.StateCommon.Border.Width = 3
        Me.btnSecondOut.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Red
        Me.btnSecondOut.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSecondOut.TabIndex = 7
        Me.btnSecondOut.Values.Text = "Out"
        Me.btnSecondOut.Visible = False
        '
        'btnThirdSafe
        '
        Me.btnThirdSafe.Location = New System.Drawing.Point(0, 177)
        Me.btnThirdSafe.Name = "btnThirdSafe"
        Me.btnThirdSafe.Size = New System.Drawing.Size(71, 50)
        Me.btnThirdSafe.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnThirdSafe.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnThirdSafe.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnThirdSafe.StateCommon.Border.Color1 = System.Drawing.Color.Black
        Me.btnThirdSafe.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnThirdSafe.StateCommon.Border.Width = 3
        Me.btnThirdSafe.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnThirdSafe.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnThirdSafe.TabIndex = 11
        Me.btnThirdSafe.Values.Text = "Safe"
        Me.btnThirdSafe.Visible = False
        '
        'btnThirdOut
        '
        Me.btnThirdOut.Location = New System.Drawing.Point(71, 177)
        Me.btnThirdOut.Name = "btnThirdOut"
        Me.btnThirdOut.Size = New System.Drawing.Size(71, 50)
        Me.btnThirdOut.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnThirdOut.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnThirdOut.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnThirdOut.StateCommon.Border.Color1 = System.Drawing.Color.Red
        Me.btnThirdOut.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnThirdOut.StateCommon.Border.Width = 3
        Me.btnThirdOut.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Red
        Me.btnThirdOut.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnThirdOut.TabIndex = 10
        Me.btnThirdOut.Values.Text = "Out"
        Me.btnThirdOut.Visible = False
        '
        'btnHomeSafe
        '
        Me.btnHomeSafe.Location = New System.Drawing.Point(135, 305)
        Me.btnHomeSafe.Name = "btnHomeSafe"
        Me.btnHomeSafe.Size = New System.Drawing.Size(71, 50)
        Me.btnHomeSafe.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnHomeSafe.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnHomeSafe.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnHomeSafe.StateCommon.Border.Color1 = System.Drawing.Color.Black
        Me.btnHomeSafe.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnHomeSafe.StateCommon.Border.Width = 3
        Me.btnHomeSafe.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Black
        Me.btnHomeSafe.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHomeSafe.TabIndex = 14
        Me.btnHomeSafe.Values.Text = "Safe"
        Me.btnHomeSafe.Visible = False
        '
        'btnHomeOut
        '
        Me.btnHomeOut.Location = New System.Drawing.Point(206, 305)
        Me.btnHomeOut.Name = "btnHomeOut"
        Me.btnHomeOut.Size = New System.Drawing.Size(71, 50)
        Me.btnHomeOut.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.btnHomeOut.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.btnHomeOut.StateCommon.Back.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.btnHomeOut.StateCommon.Border.Color1 = System.Drawing.Color.Red
        Me.btnHomeOut.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.[Right]), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.btnHomeOut.StateCommon.Border.Width = 3
        Me.btnHomeOut.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.Red
        Me.btnHomeOut.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHomeOut.TabIndex = 13
        Me.btnHomeOut.Values.Text = "Out"
        Me.btnHomeOut.Visible = False
        '
        'BaseActionTracker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Controls.Add(Me.btnHomeSafe)
        Me.Controls.Add(Me.btnHomeOut)
        Me.Controls.Add(Me.btnThirdSafe)
        Me.Controls.Add(Me.btnThirdOut)
        Me.Controls.Add(Me.btnSecondSafe)
        Me.Controls.Add(Me.btnSecondOut)
        Me.Controls.Add(Me.btnFirstSafe)
        Me.Controls.Add(Me.btnFirstOut)
        Me.Name = "BaseActionTracker"
        Me.Size = New System.Drawing.Size(400, 400)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFirstOut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFirstSafe As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSecondSafe As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSecondOut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnThirdSafe As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnThirdOut As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnHomeSafe As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnHomeOut As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
