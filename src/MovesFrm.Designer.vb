<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MovesFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MovesFrm))
        Me.lv = New System.Windows.Forms.ListView()
        Me.Number = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Currently = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MoveTo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NumerOfMoves = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.How = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Profit = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Members = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Die3 = New System.Windows.Forms.PictureBox()
        Me.Die2 = New System.Windows.Forms.PictureBox()
        Me.Die1 = New System.Windows.Forms.PictureBox()
        Me.Die2a = New System.Windows.Forms.PictureBox()
        Me.Die1a = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_move = New System.Windows.Forms.Button()
        Me.btn_exit = New System.Windows.Forms.Button()
        Me.park = New System.Windows.Forms.PictureBox()
        Me.dice_marker_1 = New System.Windows.Forms.PictureBox()
        Me.dice_marker_2 = New System.Windows.Forms.PictureBox()
        Me.dice_marker_3 = New System.Windows.Forms.PictureBox()
        CType(Me.Die3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Die1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.park, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_marker_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_marker_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_marker_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Number, Me.Currently, Me.MoveTo, Me.NumerOfMoves, Me.How, Me.Profit, Me.Members})
        Me.lv.FullRowSelect = True
        Me.lv.Location = New System.Drawing.Point(12, 38)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(390, 210)
        Me.lv.TabIndex = 0
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'Number
        '
        Me.Number.Text = "Nr"
        Me.Number.Width = 30
        '
        'Currently
        '
        Me.Currently.Text = "Currently@"
        Me.Currently.Width = 100
        '
        'MoveTo
        '
        Me.MoveTo.Text = "Move to"
        Me.MoveTo.Width = 90
        '
        'NumerOfMoves
        '
        Me.NumerOfMoves.Text = "Score Used"
        Me.NumerOfMoves.Width = 80
        '
        'How
        '
        Me.How.Text = "Pile or Single"
        Me.How.Width = 80
        '
        'Profit
        '
        Me.Profit.Text = "Profit"
        Me.Profit.Width = 1
        '
        'Members
        '
        Me.Members.Text = "M"
        Me.Members.Width = 1
        '
        'Die3
        '
        Me.Die3.BackColor = System.Drawing.Color.Transparent
        Me.Die3.Image = CType(resources.GetObject("Die3.Image"), System.Drawing.Image)
        Me.Die3.Location = New System.Drawing.Point(549, 61)
        Me.Die3.Name = "Die3"
        Me.Die3.Size = New System.Drawing.Size(40, 40)
        Me.Die3.TabIndex = 333
        Me.Die3.TabStop = False
        Me.Die3.Tag = "3"
        Me.Die3.Visible = False
        '
        'Die2
        '
        Me.Die2.BackColor = System.Drawing.Color.Transparent
        Me.Die2.Image = CType(resources.GetObject("Die2.Image"), System.Drawing.Image)
        Me.Die2.Location = New System.Drawing.Point(489, 61)
        Me.Die2.Name = "Die2"
        Me.Die2.Size = New System.Drawing.Size(40, 40)
        Me.Die2.TabIndex = 332
        Me.Die2.TabStop = False
        Me.Die2.Tag = "3"
        Me.Die2.Visible = False
        '
        'Die1
        '
        Me.Die1.BackColor = System.Drawing.Color.Transparent
        Me.Die1.Image = CType(resources.GetObject("Die1.Image"), System.Drawing.Image)
        Me.Die1.Location = New System.Drawing.Point(428, 61)
        Me.Die1.Name = "Die1"
        Me.Die1.Size = New System.Drawing.Size(40, 40)
        Me.Die1.TabIndex = 331
        Me.Die1.TabStop = False
        Me.Die1.Tag = "4"
        Me.Die1.Visible = False
        '
        'Die2a
        '
        Me.Die2a.BackColor = System.Drawing.Color.Transparent
        Me.Die2a.Image = CType(resources.GetObject("Die2a.Image"), System.Drawing.Image)
        Me.Die2a.Location = New System.Drawing.Point(515, 61)
        Me.Die2a.Name = "Die2a"
        Me.Die2a.Size = New System.Drawing.Size(40, 40)
        Me.Die2a.TabIndex = 335
        Me.Die2a.TabStop = False
        Me.Die2a.Tag = "3"
        Me.Die2a.Visible = False
        '
        'Die1a
        '
        Me.Die1a.BackColor = System.Drawing.Color.Transparent
        Me.Die1a.Image = CType(resources.GetObject("Die1a.Image"), System.Drawing.Image)
        Me.Die1a.Location = New System.Drawing.Point(454, 61)
        Me.Die1a.Name = "Die1a"
        Me.Die1a.Size = New System.Drawing.Size(40, 40)
        Me.Die1a.TabIndex = 334
        Me.Die1a.TabStop = False
        Me.Die1a.Tag = "4"
        Me.Die1a.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(430, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 337
        Me.Label1.Text = "Available Score:"
        '
        'btn_move
        '
        Me.btn_move.Enabled = False
        Me.btn_move.Location = New System.Drawing.Point(428, 126)
        Me.btn_move.Name = "btn_move"
        Me.btn_move.Size = New System.Drawing.Size(161, 33)
        Me.btn_move.TabIndex = 338
        Me.btn_move.Text = "&Perform Selected Move"
        Me.btn_move.UseVisualStyleBackColor = True
        '
        'btn_exit
        '
        Me.btn_exit.Image = CType(resources.GetObject("btn_exit.Image"), System.Drawing.Image)
        Me.btn_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_exit.Location = New System.Drawing.Point(501, 194)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(88, 27)
        Me.btn_exit.TabIndex = 339
        Me.btn_exit.Tag = ""
        Me.btn_exit.Text = "Exit"
        Me.btn_exit.UseVisualStyleBackColor = True
        '
        'park
        '
        Me.park.BackColor = System.Drawing.Color.Transparent
        Me.park.Location = New System.Drawing.Point(428, 208)
        Me.park.Name = "park"
        Me.park.Size = New System.Drawing.Size(40, 40)
        Me.park.TabIndex = 423
        Me.park.TabStop = False
        Me.park.Tag = "4"
        Me.park.Visible = False
        '
        'dice_marker_1
        '
        Me.dice_marker_1.BackColor = System.Drawing.Color.Transparent
        Me.dice_marker_1.Image = CType(resources.GetObject("dice_marker_1.Image"), System.Drawing.Image)
        Me.dice_marker_1.Location = New System.Drawing.Point(428, 208)
        Me.dice_marker_1.Name = "dice_marker_1"
        Me.dice_marker_1.Size = New System.Drawing.Size(40, 40)
        Me.dice_marker_1.TabIndex = 424
        Me.dice_marker_1.TabStop = False
        Me.dice_marker_1.Tag = "4"
        Me.dice_marker_1.Visible = False
        '
        'dice_marker_2
        '
        Me.dice_marker_2.BackColor = System.Drawing.Color.Transparent
        Me.dice_marker_2.Image = CType(resources.GetObject("dice_marker_2.Image"), System.Drawing.Image)
        Me.dice_marker_2.Location = New System.Drawing.Point(428, 208)
        Me.dice_marker_2.Name = "dice_marker_2"
        Me.dice_marker_2.Size = New System.Drawing.Size(40, 40)
        Me.dice_marker_2.TabIndex = 425
        Me.dice_marker_2.TabStop = False
        Me.dice_marker_2.Tag = "4"
        Me.dice_marker_2.Visible = False
        '
        'dice_marker_3
        '
        Me.dice_marker_3.BackColor = System.Drawing.Color.Transparent
        Me.dice_marker_3.Image = CType(resources.GetObject("dice_marker_3.Image"), System.Drawing.Image)
        Me.dice_marker_3.Location = New System.Drawing.Point(428, 208)
        Me.dice_marker_3.Name = "dice_marker_3"
        Me.dice_marker_3.Size = New System.Drawing.Size(40, 40)
        Me.dice_marker_3.TabIndex = 426
        Me.dice_marker_3.TabStop = False
        Me.dice_marker_3.Tag = "4"
        Me.dice_marker_3.Visible = False
        '
        'MovesFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.dice_marker_3)
        Me.Controls.Add(Me.dice_marker_2)
        Me.Controls.Add(Me.dice_marker_1)
        Me.Controls.Add(Me.park)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.btn_move)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Die2a)
        Me.Controls.Add(Me.Die1a)
        Me.Controls.Add(Me.Die3)
        Me.Controls.Add(Me.Die2)
        Me.Controls.Add(Me.Die1)
        Me.Controls.Add(Me.lv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MovesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Possible moves with all permutations of the avaible score"
        CType(Me.Die3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Die1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.park, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_marker_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_marker_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_marker_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents Currently As System.Windows.Forms.ColumnHeader
    Friend WithEvents MoveTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents NumerOfMoves As System.Windows.Forms.ColumnHeader
    Friend WithEvents How As System.Windows.Forms.ColumnHeader
    Friend WithEvents Die3 As System.Windows.Forms.PictureBox
    Friend WithEvents Die2 As System.Windows.Forms.PictureBox
    Friend WithEvents Die1 As System.Windows.Forms.PictureBox
    Friend WithEvents Die2a As System.Windows.Forms.PictureBox
    Friend WithEvents Die1a As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Profit As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_move As System.Windows.Forms.Button
    Friend WithEvents Number As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_exit As System.Windows.Forms.Button
    Friend WithEvents Members As System.Windows.Forms.ColumnHeader
    Friend WithEvents park As System.Windows.Forms.PictureBox
    Friend WithEvents dice_marker_1 As System.Windows.Forms.PictureBox
    Friend WithEvents dice_marker_2 As System.Windows.Forms.PictureBox
    Friend WithEvents dice_marker_3 As System.Windows.Forms.PictureBox
End Class
