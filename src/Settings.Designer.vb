<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.rb_6_pieces = New System.Windows.Forms.RadioButton()
        Me.rb_15_pieces = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_15_pieces)
        Me.GroupBox1.Controls.Add(Me.rb_6_pieces)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 142)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Game initial setup:"
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(19, 175)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 8
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btn_ok.Location = New System.Drawing.Point(200, 173)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(111, 25)
        Me.btn_ok.TabIndex = 7
        Me.btn_ok.Text = "&Save and Close"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'rb_6_pieces
        '
        Me.rb_6_pieces.AutoSize = True
        Me.rb_6_pieces.Location = New System.Drawing.Point(22, 45)
        Me.rb_6_pieces.Name = "rb_6_pieces"
        Me.rb_6_pieces.Size = New System.Drawing.Size(136, 17)
        Me.rb_6_pieces.TabIndex = 4
        Me.rb_6_pieces.TabStop = True
        Me.rb_6_pieces.Text = "6 Pieces and Two Dice"
        Me.rb_6_pieces.UseVisualStyleBackColor = True
        '
        'rb_15_pieces
        '
        Me.rb_15_pieces.AutoSize = True
        Me.rb_15_pieces.Location = New System.Drawing.Point(22, 79)
        Me.rb_15_pieces.Name = "rb_15_pieces"
        Me.rb_15_pieces.Size = New System.Drawing.Size(149, 17)
        Me.rb_15_pieces.TabIndex = 5
        Me.rb_15_pieces.TabStop = True
        Me.rb_15_pieces.Text = "15 Pieces and Three Dice"
        Me.rb_15_pieces.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 215)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents rb_15_pieces As System.Windows.Forms.RadioButton
    Friend WithEvents rb_6_pieces As System.Windows.Forms.RadioButton
End Class
