<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChoosePlayers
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
        Me.gb_green = New System.Windows.Forms.GroupBox()
        Me.txt_green = New System.Windows.Forms.TextBox()
        Me.cb_green = New System.Windows.Forms.ComboBox()
        Me.gb_red = New System.Windows.Forms.GroupBox()
        Me.txt_red = New System.Windows.Forms.TextBox()
        Me.cb_red = New System.Windows.Forms.ComboBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.gb_green.SuspendLayout()
        Me.gb_red.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb_green
        '
        Me.gb_green.Controls.Add(Me.cb_green)
        Me.gb_green.Controls.Add(Me.txt_green)
        Me.gb_green.Location = New System.Drawing.Point(12, 12)
        Me.gb_green.Name = "gb_green"
        Me.gb_green.Size = New System.Drawing.Size(299, 60)
        Me.gb_green.TabIndex = 0
        Me.gb_green.TabStop = False
        Me.gb_green.Text = "Green (opens the game):"
        '
        'txt_green
        '
        Me.txt_green.Location = New System.Drawing.Point(10, 25)
        Me.txt_green.Name = "txt_green"
        Me.txt_green.Size = New System.Drawing.Size(130, 20)
        Me.txt_green.TabIndex = 1
        '
        'cb_green
        '
        Me.cb_green.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_green.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cb_green.Location = New System.Drawing.Point(150, 24)
        Me.cb_green.Name = "cb_green"
        Me.cb_green.Size = New System.Drawing.Size(138, 21)
        Me.cb_green.TabIndex = 2
        '
        'gb_red
        '
        Me.gb_red.Controls.Add(Me.cb_red)
        Me.gb_red.Controls.Add(Me.txt_red)
        Me.gb_red.Location = New System.Drawing.Point(12, 84)
        Me.gb_red.Name = "gb_red"
        Me.gb_red.Size = New System.Drawing.Size(299, 60)
        Me.gb_red.TabIndex = 3
        Me.gb_red.TabStop = False
        Me.gb_red.Text = "Red:"
        '
        'txt_red
        '
        Me.txt_red.Location = New System.Drawing.Point(10, 25)
        Me.txt_red.Name = "txt_red"
        Me.txt_red.Size = New System.Drawing.Size(130, 20)
        Me.txt_red.TabIndex = 4
        '
        'cb_red
        '
        Me.cb_red.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_red.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cb_red.Location = New System.Drawing.Point(150, 24)
        Me.cb_red.Name = "cb_red"
        Me.cb_red.Size = New System.Drawing.Size(138, 21)
        Me.cb_red.TabIndex = 5
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(19, 160)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(236, 160)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_ok.TabIndex = 6
        Me.btn_ok.Text = "&OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'ChoosePlayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.gb_red)
        Me.Controls.Add(Me.gb_green)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ChoosePlayers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Game: Choose Players"
        Me.gb_green.ResumeLayout(False)
        Me.gb_green.PerformLayout()
        Me.gb_red.ResumeLayout(False)
        Me.gb_red.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb_green As System.Windows.Forms.GroupBox
    Friend WithEvents txt_green As System.Windows.Forms.TextBox
    Friend WithEvents cb_green As System.Windows.Forms.ComboBox
    Friend WithEvents gb_red As System.Windows.Forms.GroupBox
    Friend WithEvents txt_red As System.Windows.Forms.TextBox
    Friend WithEvents cb_red As System.Windows.Forms.ComboBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
End Class
