<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphics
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(graphics))
        Me.park_red = New System.Windows.Forms.PictureBox()
        Me.park_green = New System.Windows.Forms.PictureBox()
        Me.marble_red = New System.Windows.Forms.PictureBox()
        Me.marble_grey = New System.Windows.Forms.PictureBox()
        Me.marble_green = New System.Windows.Forms.PictureBox()
        Me.green_14 = New System.Windows.Forms.PictureBox()
        Me.green_13 = New System.Windows.Forms.PictureBox()
        Me.green_12 = New System.Windows.Forms.PictureBox()
        Me.green_11 = New System.Windows.Forms.PictureBox()
        Me.green_15 = New System.Windows.Forms.PictureBox()
        Me.green_09 = New System.Windows.Forms.PictureBox()
        Me.green_08 = New System.Windows.Forms.PictureBox()
        Me.green_07 = New System.Windows.Forms.PictureBox()
        Me.green_06 = New System.Windows.Forms.PictureBox()
        Me.green_05 = New System.Windows.Forms.PictureBox()
        Me.green_04 = New System.Windows.Forms.PictureBox()
        Me.green_03 = New System.Windows.Forms.PictureBox()
        Me.green_02 = New System.Windows.Forms.PictureBox()
        Me.green_10 = New System.Windows.Forms.PictureBox()
        Me.red_10 = New System.Windows.Forms.PictureBox()
        Me.red_02 = New System.Windows.Forms.PictureBox()
        Me.red_03 = New System.Windows.Forms.PictureBox()
        Me.red_04 = New System.Windows.Forms.PictureBox()
        Me.red_05 = New System.Windows.Forms.PictureBox()
        Me.red_06 = New System.Windows.Forms.PictureBox()
        Me.red_07 = New System.Windows.Forms.PictureBox()
        Me.red_08 = New System.Windows.Forms.PictureBox()
        Me.red_09 = New System.Windows.Forms.PictureBox()
        Me.red_15 = New System.Windows.Forms.PictureBox()
        Me.red_11 = New System.Windows.Forms.PictureBox()
        Me.red_12 = New System.Windows.Forms.PictureBox()
        Me.red_13 = New System.Windows.Forms.PictureBox()
        Me.red_14 = New System.Windows.Forms.PictureBox()
        Me.pb_new = New System.Windows.Forms.PictureBox()
        Me.pb_new_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_cast_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_cast_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_cast_enabled = New System.Windows.Forms.PictureBox()
        Me.dice_gif = New System.Windows.Forms.PictureBox()
        Me.pb_dice_1 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_2 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_3 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_4 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_5 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_6 = New System.Windows.Forms.PictureBox()
        Me.lbl_dice_gif = New System.Windows.Forms.Label()
        Me.lbl_dice_numbers = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.pb_dice_used = New System.Windows.Forms.PictureBox()
        Me.green_01 = New System.Windows.Forms.PictureBox()
        Me.red_01 = New System.Windows.Forms.PictureBox()
        Me.moves_gotfocus = New System.Windows.Forms.PictureBox()
        Me.moves_disabled = New System.Windows.Forms.PictureBox()
        Me.moves_enabled = New System.Windows.Forms.PictureBox()
        CType(Me.park_red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.park_green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_grey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dice_gif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_dice_used, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moves_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moves_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moves_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'park_red
        '
        Me.park_red.BackColor = System.Drawing.Color.Transparent
        Me.park_red.Image = CType(resources.GetObject("park_red.Image"), System.Drawing.Image)
        Me.park_red.Location = New System.Drawing.Point(282, -63)
        Me.park_red.Name = "park_red"
        Me.park_red.Size = New System.Drawing.Size(60, 60)
        Me.park_red.TabIndex = 293
        Me.park_red.TabStop = False
        '
        'park_green
        '
        Me.park_green.BackColor = System.Drawing.Color.Transparent
        Me.park_green.Image = CType(resources.GetObject("park_green.Image"), System.Drawing.Image)
        Me.park_green.Location = New System.Drawing.Point(140, -63)
        Me.park_green.Name = "park_green"
        Me.park_green.Size = New System.Drawing.Size(60, 60)
        Me.park_green.TabIndex = 292
        Me.park_green.TabStop = False
        '
        'marble_red
        '
        Me.marble_red.BackColor = System.Drawing.Color.Transparent
        Me.marble_red.Image = CType(resources.GetObject("marble_red.Image"), System.Drawing.Image)
        Me.marble_red.Location = New System.Drawing.Point(110, 12)
        Me.marble_red.Name = "marble_red"
        Me.marble_red.Size = New System.Drawing.Size(60, 60)
        Me.marble_red.TabIndex = 296
        Me.marble_red.TabStop = False
        '
        'marble_grey
        '
        Me.marble_grey.BackColor = System.Drawing.Color.Transparent
        Me.marble_grey.Image = CType(resources.GetObject("marble_grey.Image"), System.Drawing.Image)
        Me.marble_grey.Location = New System.Drawing.Point(192, 12)
        Me.marble_grey.Name = "marble_grey"
        Me.marble_grey.Size = New System.Drawing.Size(60, 60)
        Me.marble_grey.TabIndex = 294
        Me.marble_grey.TabStop = False
        '
        'marble_green
        '
        Me.marble_green.BackColor = System.Drawing.Color.Transparent
        Me.marble_green.Image = CType(resources.GetObject("marble_green.Image"), System.Drawing.Image)
        Me.marble_green.Location = New System.Drawing.Point(22, 12)
        Me.marble_green.Name = "marble_green"
        Me.marble_green.Size = New System.Drawing.Size(60, 60)
        Me.marble_green.TabIndex = 295
        Me.marble_green.TabStop = False
        '
        'green_14
        '
        Me.green_14.BackColor = System.Drawing.Color.Transparent
        Me.green_14.Image = CType(resources.GetObject("green_14.Image"), System.Drawing.Image)
        Me.green_14.Location = New System.Drawing.Point(301, 168)
        Me.green_14.Name = "green_14"
        Me.green_14.Size = New System.Drawing.Size(60, 60)
        Me.green_14.TabIndex = 297
        Me.green_14.TabStop = False
        '
        'green_13
        '
        Me.green_13.BackColor = System.Drawing.Color.Transparent
        Me.green_13.Image = CType(resources.GetObject("green_13.Image"), System.Drawing.Image)
        Me.green_13.Location = New System.Drawing.Point(235, 168)
        Me.green_13.Name = "green_13"
        Me.green_13.Size = New System.Drawing.Size(60, 60)
        Me.green_13.TabIndex = 298
        Me.green_13.TabStop = False
        '
        'green_12
        '
        Me.green_12.BackColor = System.Drawing.Color.Transparent
        Me.green_12.Image = CType(resources.GetObject("green_12.Image"), System.Drawing.Image)
        Me.green_12.Location = New System.Drawing.Point(169, 168)
        Me.green_12.Name = "green_12"
        Me.green_12.Size = New System.Drawing.Size(60, 60)
        Me.green_12.TabIndex = 299
        Me.green_12.TabStop = False
        '
        'green_11
        '
        Me.green_11.BackColor = System.Drawing.Color.Transparent
        Me.green_11.Image = CType(resources.GetObject("green_11.Image"), System.Drawing.Image)
        Me.green_11.Location = New System.Drawing.Point(103, 168)
        Me.green_11.Name = "green_11"
        Me.green_11.Size = New System.Drawing.Size(60, 60)
        Me.green_11.TabIndex = 300
        Me.green_11.TabStop = False
        '
        'green_15
        '
        Me.green_15.BackColor = System.Drawing.Color.Transparent
        Me.green_15.Image = CType(resources.GetObject("green_15.Image"), System.Drawing.Image)
        Me.green_15.Location = New System.Drawing.Point(367, 168)
        Me.green_15.Name = "green_15"
        Me.green_15.Size = New System.Drawing.Size(60, 60)
        Me.green_15.TabIndex = 301
        Me.green_15.TabStop = False
        '
        'green_09
        '
        Me.green_09.BackColor = System.Drawing.Color.Transparent
        Me.green_09.Image = CType(resources.GetObject("green_09.Image"), System.Drawing.Image)
        Me.green_09.Location = New System.Drawing.Point(470, 102)
        Me.green_09.Name = "green_09"
        Me.green_09.Size = New System.Drawing.Size(60, 60)
        Me.green_09.TabIndex = 302
        Me.green_09.TabStop = False
        '
        'green_08
        '
        Me.green_08.BackColor = System.Drawing.Color.Transparent
        Me.green_08.Image = CType(resources.GetObject("green_08.Image"), System.Drawing.Image)
        Me.green_08.Location = New System.Drawing.Point(404, 102)
        Me.green_08.Name = "green_08"
        Me.green_08.Size = New System.Drawing.Size(60, 60)
        Me.green_08.TabIndex = 303
        Me.green_08.TabStop = False
        '
        'green_07
        '
        Me.green_07.BackColor = System.Drawing.Color.Transparent
        Me.green_07.Image = CType(resources.GetObject("green_07.Image"), System.Drawing.Image)
        Me.green_07.Location = New System.Drawing.Point(338, 102)
        Me.green_07.Name = "green_07"
        Me.green_07.Size = New System.Drawing.Size(60, 60)
        Me.green_07.TabIndex = 304
        Me.green_07.TabStop = False
        '
        'green_06
        '
        Me.green_06.BackColor = System.Drawing.Color.Transparent
        Me.green_06.Image = CType(resources.GetObject("green_06.Image"), System.Drawing.Image)
        Me.green_06.Location = New System.Drawing.Point(272, 102)
        Me.green_06.Name = "green_06"
        Me.green_06.Size = New System.Drawing.Size(60, 60)
        Me.green_06.TabIndex = 305
        Me.green_06.TabStop = False
        '
        'green_05
        '
        Me.green_05.BackColor = System.Drawing.Color.Transparent
        Me.green_05.Image = CType(resources.GetObject("green_05.Image"), System.Drawing.Image)
        Me.green_05.Location = New System.Drawing.Point(206, 102)
        Me.green_05.Name = "green_05"
        Me.green_05.Size = New System.Drawing.Size(60, 60)
        Me.green_05.TabIndex = 306
        Me.green_05.TabStop = False
        '
        'green_04
        '
        Me.green_04.BackColor = System.Drawing.Color.Transparent
        Me.green_04.Image = CType(resources.GetObject("green_04.Image"), System.Drawing.Image)
        Me.green_04.Location = New System.Drawing.Point(140, 102)
        Me.green_04.Name = "green_04"
        Me.green_04.Size = New System.Drawing.Size(60, 60)
        Me.green_04.TabIndex = 307
        Me.green_04.TabStop = False
        '
        'green_03
        '
        Me.green_03.BackColor = System.Drawing.Color.Transparent
        Me.green_03.Image = CType(resources.GetObject("green_03.Image"), System.Drawing.Image)
        Me.green_03.Location = New System.Drawing.Point(74, 102)
        Me.green_03.Name = "green_03"
        Me.green_03.Size = New System.Drawing.Size(60, 60)
        Me.green_03.TabIndex = 308
        Me.green_03.TabStop = False
        '
        'green_02
        '
        Me.green_02.BackColor = System.Drawing.Color.Transparent
        Me.green_02.Image = CType(resources.GetObject("green_02.Image"), System.Drawing.Image)
        Me.green_02.Location = New System.Drawing.Point(8, 102)
        Me.green_02.Name = "green_02"
        Me.green_02.Size = New System.Drawing.Size(60, 60)
        Me.green_02.TabIndex = 309
        Me.green_02.TabStop = False
        '
        'green_10
        '
        Me.green_10.BackColor = System.Drawing.Color.Transparent
        Me.green_10.Image = CType(resources.GetObject("green_10.Image"), System.Drawing.Image)
        Me.green_10.Location = New System.Drawing.Point(37, 168)
        Me.green_10.Name = "green_10"
        Me.green_10.Size = New System.Drawing.Size(60, 60)
        Me.green_10.TabIndex = 310
        Me.green_10.TabStop = False
        '
        'red_10
        '
        Me.red_10.BackColor = System.Drawing.Color.Transparent
        Me.red_10.Image = CType(resources.GetObject("red_10.Image"), System.Drawing.Image)
        Me.red_10.Location = New System.Drawing.Point(37, 325)
        Me.red_10.Name = "red_10"
        Me.red_10.Size = New System.Drawing.Size(60, 60)
        Me.red_10.TabIndex = 324
        Me.red_10.TabStop = False
        '
        'red_02
        '
        Me.red_02.BackColor = System.Drawing.Color.Transparent
        Me.red_02.Image = CType(resources.GetObject("red_02.Image"), System.Drawing.Image)
        Me.red_02.Location = New System.Drawing.Point(8, 259)
        Me.red_02.Name = "red_02"
        Me.red_02.Size = New System.Drawing.Size(60, 60)
        Me.red_02.TabIndex = 323
        Me.red_02.TabStop = False
        '
        'red_03
        '
        Me.red_03.BackColor = System.Drawing.Color.Transparent
        Me.red_03.Image = CType(resources.GetObject("red_03.Image"), System.Drawing.Image)
        Me.red_03.Location = New System.Drawing.Point(74, 259)
        Me.red_03.Name = "red_03"
        Me.red_03.Size = New System.Drawing.Size(60, 60)
        Me.red_03.TabIndex = 322
        Me.red_03.TabStop = False
        '
        'red_04
        '
        Me.red_04.BackColor = System.Drawing.Color.Transparent
        Me.red_04.Image = CType(resources.GetObject("red_04.Image"), System.Drawing.Image)
        Me.red_04.Location = New System.Drawing.Point(140, 259)
        Me.red_04.Name = "red_04"
        Me.red_04.Size = New System.Drawing.Size(60, 60)
        Me.red_04.TabIndex = 321
        Me.red_04.TabStop = False
        '
        'red_05
        '
        Me.red_05.BackColor = System.Drawing.Color.Transparent
        Me.red_05.Image = CType(resources.GetObject("red_05.Image"), System.Drawing.Image)
        Me.red_05.Location = New System.Drawing.Point(206, 259)
        Me.red_05.Name = "red_05"
        Me.red_05.Size = New System.Drawing.Size(60, 60)
        Me.red_05.TabIndex = 320
        Me.red_05.TabStop = False
        '
        'red_06
        '
        Me.red_06.BackColor = System.Drawing.Color.Transparent
        Me.red_06.Image = CType(resources.GetObject("red_06.Image"), System.Drawing.Image)
        Me.red_06.Location = New System.Drawing.Point(272, 259)
        Me.red_06.Name = "red_06"
        Me.red_06.Size = New System.Drawing.Size(60, 60)
        Me.red_06.TabIndex = 319
        Me.red_06.TabStop = False
        '
        'red_07
        '
        Me.red_07.BackColor = System.Drawing.Color.Transparent
        Me.red_07.Image = CType(resources.GetObject("red_07.Image"), System.Drawing.Image)
        Me.red_07.Location = New System.Drawing.Point(338, 259)
        Me.red_07.Name = "red_07"
        Me.red_07.Size = New System.Drawing.Size(60, 60)
        Me.red_07.TabIndex = 318
        Me.red_07.TabStop = False
        '
        'red_08
        '
        Me.red_08.BackColor = System.Drawing.Color.Transparent
        Me.red_08.Image = CType(resources.GetObject("red_08.Image"), System.Drawing.Image)
        Me.red_08.Location = New System.Drawing.Point(404, 259)
        Me.red_08.Name = "red_08"
        Me.red_08.Size = New System.Drawing.Size(60, 60)
        Me.red_08.TabIndex = 317
        Me.red_08.TabStop = False
        '
        'red_09
        '
        Me.red_09.BackColor = System.Drawing.Color.Transparent
        Me.red_09.Image = CType(resources.GetObject("red_09.Image"), System.Drawing.Image)
        Me.red_09.Location = New System.Drawing.Point(470, 259)
        Me.red_09.Name = "red_09"
        Me.red_09.Size = New System.Drawing.Size(60, 60)
        Me.red_09.TabIndex = 316
        Me.red_09.TabStop = False
        '
        'red_15
        '
        Me.red_15.BackColor = System.Drawing.Color.Transparent
        Me.red_15.Image = CType(resources.GetObject("red_15.Image"), System.Drawing.Image)
        Me.red_15.Location = New System.Drawing.Point(367, 325)
        Me.red_15.Name = "red_15"
        Me.red_15.Size = New System.Drawing.Size(60, 60)
        Me.red_15.TabIndex = 315
        Me.red_15.TabStop = False
        '
        'red_11
        '
        Me.red_11.BackColor = System.Drawing.Color.Transparent
        Me.red_11.Image = CType(resources.GetObject("red_11.Image"), System.Drawing.Image)
        Me.red_11.Location = New System.Drawing.Point(103, 325)
        Me.red_11.Name = "red_11"
        Me.red_11.Size = New System.Drawing.Size(60, 60)
        Me.red_11.TabIndex = 314
        Me.red_11.TabStop = False
        '
        'red_12
        '
        Me.red_12.BackColor = System.Drawing.Color.Transparent
        Me.red_12.Image = CType(resources.GetObject("red_12.Image"), System.Drawing.Image)
        Me.red_12.Location = New System.Drawing.Point(169, 325)
        Me.red_12.Name = "red_12"
        Me.red_12.Size = New System.Drawing.Size(60, 60)
        Me.red_12.TabIndex = 313
        Me.red_12.TabStop = False
        '
        'red_13
        '
        Me.red_13.BackColor = System.Drawing.Color.Transparent
        Me.red_13.Image = CType(resources.GetObject("red_13.Image"), System.Drawing.Image)
        Me.red_13.Location = New System.Drawing.Point(235, 325)
        Me.red_13.Name = "red_13"
        Me.red_13.Size = New System.Drawing.Size(60, 60)
        Me.red_13.TabIndex = 312
        Me.red_13.TabStop = False
        '
        'red_14
        '
        Me.red_14.BackColor = System.Drawing.Color.Transparent
        Me.red_14.Image = CType(resources.GetObject("red_14.Image"), System.Drawing.Image)
        Me.red_14.Location = New System.Drawing.Point(301, 325)
        Me.red_14.Name = "red_14"
        Me.red_14.Size = New System.Drawing.Size(60, 60)
        Me.red_14.TabIndex = 311
        Me.red_14.TabStop = False
        '
        'pb_new
        '
        Me.pb_new.BackColor = System.Drawing.Color.Transparent
        Me.pb_new.Image = CType(resources.GetObject("pb_new.Image"), System.Drawing.Image)
        Me.pb_new.Location = New System.Drawing.Point(301, 22)
        Me.pb_new.Name = "pb_new"
        Me.pb_new.Size = New System.Drawing.Size(32, 33)
        Me.pb_new.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new.TabIndex = 416
        Me.pb_new.TabStop = False
        '
        'pb_new_gotfocus
        '
        Me.pb_new_gotfocus.Image = CType(resources.GetObject("pb_new_gotfocus.Image"), System.Drawing.Image)
        Me.pb_new_gotfocus.Location = New System.Drawing.Point(352, 22)
        Me.pb_new_gotfocus.Name = "pb_new_gotfocus"
        Me.pb_new_gotfocus.Size = New System.Drawing.Size(32, 33)
        Me.pb_new_gotfocus.TabIndex = 417
        Me.pb_new_gotfocus.TabStop = False
        '
        'pb_cast_disabled
        '
        Me.pb_cast_disabled.Image = CType(resources.GetObject("pb_cast_disabled.Image"), System.Drawing.Image)
        Me.pb_cast_disabled.Location = New System.Drawing.Point(575, 12)
        Me.pb_cast_disabled.Name = "pb_cast_disabled"
        Me.pb_cast_disabled.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_disabled.TabIndex = 418
        Me.pb_cast_disabled.TabStop = False
        '
        'pb_cast_gotfocus
        '
        Me.pb_cast_gotfocus.Image = CType(resources.GetObject("pb_cast_gotfocus.Image"), System.Drawing.Image)
        Me.pb_cast_gotfocus.Location = New System.Drawing.Point(575, 78)
        Me.pb_cast_gotfocus.Name = "pb_cast_gotfocus"
        Me.pb_cast_gotfocus.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_gotfocus.TabIndex = 419
        Me.pb_cast_gotfocus.TabStop = False
        '
        'pb_cast_enabled
        '
        Me.pb_cast_enabled.Image = CType(resources.GetObject("pb_cast_enabled.Image"), System.Drawing.Image)
        Me.pb_cast_enabled.Location = New System.Drawing.Point(575, 46)
        Me.pb_cast_enabled.Name = "pb_cast_enabled"
        Me.pb_cast_enabled.Size = New System.Drawing.Size(158, 26)
        Me.pb_cast_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_enabled.TabIndex = 420
        Me.pb_cast_enabled.TabStop = False
        '
        'dice_gif
        '
        Me.dice_gif.Image = CType(resources.GetObject("dice_gif.Image"), System.Drawing.Image)
        Me.dice_gif.Location = New System.Drawing.Point(487, 22)
        Me.dice_gif.Name = "dice_gif"
        Me.dice_gif.Size = New System.Drawing.Size(40, 40)
        Me.dice_gif.TabIndex = 421
        Me.dice_gif.TabStop = False
        '
        'pb_dice_1
        '
        Me.pb_dice_1.Image = CType(resources.GetObject("pb_dice_1.Image"), System.Drawing.Image)
        Me.pb_dice_1.Location = New System.Drawing.Point(28, 415)
        Me.pb_dice_1.Name = "pb_dice_1"
        Me.pb_dice_1.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_1.TabIndex = 427
        Me.pb_dice_1.TabStop = False
        '
        'pb_dice_2
        '
        Me.pb_dice_2.Image = CType(resources.GetObject("pb_dice_2.Image"), System.Drawing.Image)
        Me.pb_dice_2.Location = New System.Drawing.Point(83, 415)
        Me.pb_dice_2.Name = "pb_dice_2"
        Me.pb_dice_2.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_2.TabIndex = 426
        Me.pb_dice_2.TabStop = False
        '
        'pb_dice_3
        '
        Me.pb_dice_3.Image = CType(resources.GetObject("pb_dice_3.Image"), System.Drawing.Image)
        Me.pb_dice_3.Location = New System.Drawing.Point(140, 415)
        Me.pb_dice_3.Name = "pb_dice_3"
        Me.pb_dice_3.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_3.TabIndex = 425
        Me.pb_dice_3.TabStop = False
        '
        'pb_dice_4
        '
        Me.pb_dice_4.Image = CType(resources.GetObject("pb_dice_4.Image"), System.Drawing.Image)
        Me.pb_dice_4.Location = New System.Drawing.Point(195, 415)
        Me.pb_dice_4.Name = "pb_dice_4"
        Me.pb_dice_4.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_4.TabIndex = 424
        Me.pb_dice_4.TabStop = False
        '
        'pb_dice_5
        '
        Me.pb_dice_5.Image = CType(resources.GetObject("pb_dice_5.Image"), System.Drawing.Image)
        Me.pb_dice_5.Location = New System.Drawing.Point(252, 415)
        Me.pb_dice_5.Name = "pb_dice_5"
        Me.pb_dice_5.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_5.TabIndex = 423
        Me.pb_dice_5.TabStop = False
        '
        'pb_dice_6
        '
        Me.pb_dice_6.Image = CType(resources.GetObject("pb_dice_6.Image"), System.Drawing.Image)
        Me.pb_dice_6.Location = New System.Drawing.Point(308, 415)
        Me.pb_dice_6.Name = "pb_dice_6"
        Me.pb_dice_6.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_6.TabIndex = 422
        Me.pb_dice_6.TabStop = False
        '
        'lbl_dice_gif
        '
        Me.lbl_dice_gif.AutoSize = True
        Me.lbl_dice_gif.Location = New System.Drawing.Point(486, 65)
        Me.lbl_dice_gif.Name = "lbl_dice_gif"
        Me.lbl_dice_gif.Size = New System.Drawing.Size(44, 13)
        Me.lbl_dice_gif.TabIndex = 428
        Me.lbl_dice_gif.Text = "dice_gif"
        '
        'lbl_dice_numbers
        '
        Me.lbl_dice_numbers.AutoSize = True
        Me.lbl_dice_numbers.Location = New System.Drawing.Point(123, 468)
        Me.lbl_dice_numbers.Name = "lbl_dice_numbers"
        Me.lbl_dice_numbers.Size = New System.Drawing.Size(129, 13)
        Me.lbl_dice_numbers.TabIndex = 429
        Me.lbl_dice_numbers.Text = "pb_dice_1 t/m pb_dice_6"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(28, 484)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 435
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(83, 484)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.TabIndex = 434
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(140, 484)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.TabIndex = 433
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(195, 484)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.TabIndex = 432
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(252, 484)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.TabIndex = 431
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(308, 484)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.TabIndex = 430
        Me.PictureBox6.TabStop = False
        '
        'pb_dice_used
        '
        Me.pb_dice_used.Image = CType(resources.GetObject("pb_dice_used.Image"), System.Drawing.Image)
        Me.pb_dice_used.Location = New System.Drawing.Point(404, 415)
        Me.pb_dice_used.Name = "pb_dice_used"
        Me.pb_dice_used.Size = New System.Drawing.Size(40, 40)
        Me.pb_dice_used.TabIndex = 436
        Me.pb_dice_used.TabStop = False
        '
        'green_01
        '
        Me.green_01.BackColor = System.Drawing.Color.Transparent
        Me.green_01.Image = CType(resources.GetObject("green_01.Image"), System.Drawing.Image)
        Me.green_01.Location = New System.Drawing.Point(442, 168)
        Me.green_01.Name = "green_01"
        Me.green_01.Size = New System.Drawing.Size(60, 60)
        Me.green_01.TabIndex = 437
        Me.green_01.TabStop = False
        '
        'red_01
        '
        Me.red_01.BackColor = System.Drawing.Color.Transparent
        Me.red_01.Image = CType(resources.GetObject("red_01.Image"), System.Drawing.Image)
        Me.red_01.Location = New System.Drawing.Point(442, 325)
        Me.red_01.Name = "red_01"
        Me.red_01.Size = New System.Drawing.Size(60, 60)
        Me.red_01.TabIndex = 438
        Me.red_01.TabStop = False
        '
        'moves_gotfocus
        '
        Me.moves_gotfocus.Image = CType(resources.GetObject("moves_gotfocus.Image"), System.Drawing.Image)
        Me.moves_gotfocus.Location = New System.Drawing.Point(552, 202)
        Me.moves_gotfocus.Name = "moves_gotfocus"
        Me.moves_gotfocus.Size = New System.Drawing.Size(200, 26)
        Me.moves_gotfocus.TabIndex = 439
        Me.moves_gotfocus.TabStop = False
        '
        'moves_disabled
        '
        Me.moves_disabled.Image = CType(resources.GetObject("moves_disabled.Image"), System.Drawing.Image)
        Me.moves_disabled.Location = New System.Drawing.Point(552, 266)
        Me.moves_disabled.Name = "moves_disabled"
        Me.moves_disabled.Size = New System.Drawing.Size(200, 26)
        Me.moves_disabled.TabIndex = 440
        Me.moves_disabled.TabStop = False
        '
        'moves_enabled
        '
        Me.moves_enabled.Image = CType(resources.GetObject("moves_enabled.Image"), System.Drawing.Image)
        Me.moves_enabled.Location = New System.Drawing.Point(552, 234)
        Me.moves_enabled.Name = "moves_enabled"
        Me.moves_enabled.Size = New System.Drawing.Size(200, 26)
        Me.moves_enabled.TabIndex = 441
        Me.moves_enabled.TabStop = False
        '
        'graphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 533)
        Me.Controls.Add(Me.moves_enabled)
        Me.Controls.Add(Me.moves_disabled)
        Me.Controls.Add(Me.moves_gotfocus)
        Me.Controls.Add(Me.red_01)
        Me.Controls.Add(Me.green_01)
        Me.Controls.Add(Me.pb_dice_used)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.lbl_dice_numbers)
        Me.Controls.Add(Me.lbl_dice_gif)
        Me.Controls.Add(Me.pb_dice_1)
        Me.Controls.Add(Me.pb_dice_2)
        Me.Controls.Add(Me.pb_dice_3)
        Me.Controls.Add(Me.pb_dice_4)
        Me.Controls.Add(Me.pb_dice_5)
        Me.Controls.Add(Me.pb_dice_6)
        Me.Controls.Add(Me.dice_gif)
        Me.Controls.Add(Me.pb_cast_enabled)
        Me.Controls.Add(Me.pb_cast_gotfocus)
        Me.Controls.Add(Me.pb_cast_disabled)
        Me.Controls.Add(Me.pb_new_gotfocus)
        Me.Controls.Add(Me.pb_new)
        Me.Controls.Add(Me.red_10)
        Me.Controls.Add(Me.red_02)
        Me.Controls.Add(Me.red_03)
        Me.Controls.Add(Me.red_04)
        Me.Controls.Add(Me.red_05)
        Me.Controls.Add(Me.red_06)
        Me.Controls.Add(Me.red_07)
        Me.Controls.Add(Me.red_08)
        Me.Controls.Add(Me.red_09)
        Me.Controls.Add(Me.red_15)
        Me.Controls.Add(Me.red_11)
        Me.Controls.Add(Me.red_12)
        Me.Controls.Add(Me.red_13)
        Me.Controls.Add(Me.red_14)
        Me.Controls.Add(Me.green_10)
        Me.Controls.Add(Me.green_02)
        Me.Controls.Add(Me.green_03)
        Me.Controls.Add(Me.green_04)
        Me.Controls.Add(Me.green_05)
        Me.Controls.Add(Me.green_06)
        Me.Controls.Add(Me.green_07)
        Me.Controls.Add(Me.green_08)
        Me.Controls.Add(Me.green_09)
        Me.Controls.Add(Me.green_15)
        Me.Controls.Add(Me.green_11)
        Me.Controls.Add(Me.green_12)
        Me.Controls.Add(Me.green_13)
        Me.Controls.Add(Me.green_14)
        Me.Controls.Add(Me.marble_red)
        Me.Controls.Add(Me.marble_grey)
        Me.Controls.Add(Me.marble_green)
        Me.Controls.Add(Me.park_red)
        Me.Controls.Add(Me.park_green)
        Me.Name = "graphics"
        Me.Text = "graphics"
        CType(Me.park_red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.park_green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_grey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dice_gif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_dice_used, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moves_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moves_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moves_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents park_red As System.Windows.Forms.PictureBox
    Friend WithEvents park_green As System.Windows.Forms.PictureBox
    Friend WithEvents marble_red As System.Windows.Forms.PictureBox
    Friend WithEvents marble_grey As System.Windows.Forms.PictureBox
    Friend WithEvents marble_green As System.Windows.Forms.PictureBox
    Friend WithEvents green_14 As System.Windows.Forms.PictureBox
    Friend WithEvents green_13 As System.Windows.Forms.PictureBox
    Friend WithEvents green_12 As System.Windows.Forms.PictureBox
    Friend WithEvents green_11 As System.Windows.Forms.PictureBox
    Friend WithEvents green_15 As System.Windows.Forms.PictureBox
    Friend WithEvents green_09 As System.Windows.Forms.PictureBox
    Friend WithEvents green_08 As System.Windows.Forms.PictureBox
    Friend WithEvents green_07 As System.Windows.Forms.PictureBox
    Friend WithEvents green_06 As System.Windows.Forms.PictureBox
    Friend WithEvents green_05 As System.Windows.Forms.PictureBox
    Friend WithEvents green_04 As System.Windows.Forms.PictureBox
    Friend WithEvents green_03 As System.Windows.Forms.PictureBox
    Friend WithEvents green_02 As System.Windows.Forms.PictureBox
    Friend WithEvents green_10 As System.Windows.Forms.PictureBox
    Friend WithEvents red_10 As System.Windows.Forms.PictureBox
    Friend WithEvents red_02 As System.Windows.Forms.PictureBox
    Friend WithEvents red_03 As System.Windows.Forms.PictureBox
    Friend WithEvents red_04 As System.Windows.Forms.PictureBox
    Friend WithEvents red_05 As System.Windows.Forms.PictureBox
    Friend WithEvents red_06 As System.Windows.Forms.PictureBox
    Friend WithEvents red_07 As System.Windows.Forms.PictureBox
    Friend WithEvents red_08 As System.Windows.Forms.PictureBox
    Friend WithEvents red_09 As System.Windows.Forms.PictureBox
    Friend WithEvents red_15 As System.Windows.Forms.PictureBox
    Friend WithEvents red_11 As System.Windows.Forms.PictureBox
    Friend WithEvents red_12 As System.Windows.Forms.PictureBox
    Friend WithEvents red_13 As System.Windows.Forms.PictureBox
    Friend WithEvents red_14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents dice_gif As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_6 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_dice_gif As System.Windows.Forms.Label
    Friend WithEvents lbl_dice_numbers As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_dice_used As System.Windows.Forms.PictureBox
    Friend WithEvents green_01 As System.Windows.Forms.PictureBox
    Friend WithEvents red_01 As System.Windows.Forms.PictureBox
    Friend WithEvents moves_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents moves_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents moves_enabled As System.Windows.Forms.PictureBox
End Class
