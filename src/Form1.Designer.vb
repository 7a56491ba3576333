<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose( ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_wpm = New System.Windows.Forms.Label()
        Me.lbl_speed_wpm = New System.Windows.Forms.Label()
        Me.ans_net_pressed = New System.Windows.Forms.Label()
        Me.ans_delete_pressed = New System.Windows.Forms.Label()
        Me.ans_total_keypressd = New System.Windows.Forms.Label()
        Me.ans_time_remaining = New System.Windows.Forms.Label()
        Me.ans_total_time = New System.Windows.Forms.Label()
        Me.lbl_cpm = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btn_add_image = New System.Windows.Forms.Button()
        Me.btn_add_text_file = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_time_limit = New System.Windows.Forms.TextBox()
        Me.lbl_time_limit = New System.Windows.Forms.Label()
        Me.btn_lock_deletion = New System.Windows.Forms.Button()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.btn_pause = New System.Windows.Forms.Button()
        Me.btn_end_test = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.grpbox_text_entry = New System.Windows.Forms.GroupBox()
        Me.rich_txtbox = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.btn_font = New System.Windows.Forms.Button()
        Me.BtnActivateNow = New System.Windows.Forms.Button()
        Me.LicenceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.grpbox_text_entry.SuspendLayout()
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Purple
        Me.Label1.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Keys Pressed:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Purple
        Me.Label2.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(105, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 36)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Deleted Letters:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Purple
        Me.Label3.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(255, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 36)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Total Keys Pressed:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Purple
        Me.Label4.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(421, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 36)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Time Limit:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Purple
        Me.Label5.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label5.Location = New System.Drawing.Point(535, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 36)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Time Remaining:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Purple
        Me.Label6.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6.Location = New System.Drawing.Point(679, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(224, 36)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Total time since Elapsed:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Purple
        Me.Label7.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label7.Location = New System.Drawing.Point(906, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 36)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Words Per Minute: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_wpm
        '
        Me.lbl_wpm.BackColor = System.Drawing.Color.Purple
        Me.lbl_wpm.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wpm.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_wpm.Location = New System.Drawing.Point(906, 45)
        Me.lbl_wpm.Name = "lbl_wpm"
        Me.lbl_wpm.Size = New System.Drawing.Size(175, 36)
        Me.lbl_wpm.TabIndex = 13
        Me.lbl_wpm.Text = "0"
        Me.lbl_wpm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_speed_wpm
        '
        Me.lbl_speed_wpm.BackColor = System.Drawing.Color.Purple
        Me.lbl_speed_wpm.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_speed_wpm.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_speed_wpm.Location = New System.Drawing.Point(679, 45)
        Me.lbl_speed_wpm.Name = "lbl_speed_wpm"
        Me.lbl_speed_wpm.Size = New System.Drawing.Size(224, 36)
        Me.lbl_speed_wpm.TabIndex = 12
        Me.lbl_speed_wpm.Text = "0"
        Me.lbl_speed_wpm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ans_net_pressed
        '
        Me.ans_net_pressed.BackColor = System.Drawing.Color.Purple
        Me.ans_net_pressed.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ans_net_pressed.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ans_net_pressed.Location = New System.Drawing.Point(535, 45)
        Me.ans_net_pressed.Name = "ans_net_pressed"
        Me.ans_net_pressed.Size = New System.Drawing.Size(141, 36)
        Me.ans_net_pressed.TabIndex = 11
        Me.ans_net_pressed.Text = "0"
        Me.ans_net_pressed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ans_delete_pressed
        '
        Me.ans_delete_pressed.BackColor = System.Drawing.Color.Purple
        Me.ans_delete_pressed.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ans_delete_pressed.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ans_delete_pressed.Location = New System.Drawing.Point(421, 45)
        Me.ans_delete_pressed.Name = "ans_delete_pressed"
        Me.ans_delete_pressed.Size = New System.Drawing.Size(111, 36)
        Me.ans_delete_pressed.TabIndex = 10
        Me.ans_delete_pressed.Text = "0"
        Me.ans_delete_pressed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ans_total_keypressd
        '
        Me.ans_total_keypressd.BackColor = System.Drawing.Color.Purple
        Me.ans_total_keypressd.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ans_total_keypressd.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ans_total_keypressd.Location = New System.Drawing.Point(255, 45)
        Me.ans_total_keypressd.Name = "ans_total_keypressd"
        Me.ans_total_keypressd.Size = New System.Drawing.Size(162, 36)
        Me.ans_total_keypressd.TabIndex = 9
        Me.ans_total_keypressd.Text = "0"
        Me.ans_total_keypressd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ans_time_remaining
        '
        Me.ans_time_remaining.BackColor = System.Drawing.Color.Purple
        Me.ans_time_remaining.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ans_time_remaining.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ans_time_remaining.Location = New System.Drawing.Point(105, 45)
        Me.ans_time_remaining.Name = "ans_time_remaining"
        Me.ans_time_remaining.Size = New System.Drawing.Size(147, 36)
        Me.ans_time_remaining.TabIndex = 8
        Me.ans_time_remaining.Text = "0"
        Me.ans_time_remaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ans_total_time
        '
        Me.ans_total_time.BackColor = System.Drawing.Color.Purple
        Me.ans_total_time.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ans_total_time.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ans_total_time.Location = New System.Drawing.Point(7, 45)
        Me.ans_total_time.Name = "ans_total_time"
        Me.ans_total_time.Size = New System.Drawing.Size(94, 36)
        Me.ans_total_time.TabIndex = 7
        Me.ans_total_time.Text = "0"
        Me.ans_total_time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_cpm
        '
        Me.lbl_cpm.BackColor = System.Drawing.Color.Purple
        Me.lbl_cpm.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cpm.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbl_cpm.Location = New System.Drawing.Point(1084, 45)
        Me.lbl_cpm.Name = "lbl_cpm"
        Me.lbl_cpm.Size = New System.Drawing.Size(114, 36)
        Me.lbl_cpm.TabIndex = 15
        Me.lbl_cpm.Text = "0"
        Me.lbl_cpm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Purple
        Me.Label16.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label16.Location = New System.Drawing.Point(1084, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 36)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Chars Per Min"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_add_image
        '
        Me.btn_add_image.Location = New System.Drawing.Point(6, 86)
        Me.btn_add_image.Name = "btn_add_image"
        Me.btn_add_image.Size = New System.Drawing.Size(95, 32)
        Me.btn_add_image.TabIndex = 18
        Me.btn_add_image.Text = "Add Image"
        Me.btn_add_image.UseVisualStyleBackColor = True
        '
        'btn_add_text_file
        '
        Me.btn_add_text_file.Location = New System.Drawing.Point(103, 87)
        Me.btn_add_text_file.Name = "btn_add_text_file"
        Me.btn_add_text_file.Size = New System.Drawing.Size(92, 32)
        Me.btn_add_text_file.TabIndex = 19
        Me.btn_add_text_file.Text = "Add Text File"
        Me.btn_add_text_file.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(333, 95)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 15)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "Min."
        '
        'txt_time_limit
        '
        Me.txt_time_limit.Location = New System.Drawing.Point(270, 92)
        Me.txt_time_limit.Name = "txt_time_limit"
        Me.txt_time_limit.Size = New System.Drawing.Size(62, 20)
        Me.txt_time_limit.TabIndex = 22
        Me.txt_time_limit.Text = "2"
        '
        'lbl_time_limit
        '
        Me.lbl_time_limit.AutoSize = True
        Me.lbl_time_limit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time_limit.Location = New System.Drawing.Point(197, 95)
        Me.lbl_time_limit.Name = "lbl_time_limit"
        Me.lbl_time_limit.Size = New System.Drawing.Size(71, 15)
        Me.lbl_time_limit.TabIndex = 21
        Me.lbl_time_limit.Text = "Time Limit: "
        '
        'btn_lock_deletion
        '
        Me.btn_lock_deletion.Location = New System.Drawing.Point(898, 87)
        Me.btn_lock_deletion.Name = "btn_lock_deletion"
        Me.btn_lock_deletion.Size = New System.Drawing.Size(107, 32)
        Me.btn_lock_deletion.TabIndex = 24
        Me.btn_lock_deletion.Text = "Lock Deletion"
        Me.btn_lock_deletion.UseVisualStyleBackColor = True
        '
        'btn_start
        '
        Me.btn_start.Enabled = False
        Me.btn_start.Location = New System.Drawing.Point(640, 87)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(82, 32)
        Me.btn_start.TabIndex = 25
        Me.btn_start.Text = "Start Test"
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'btn_pause
        '
        Me.btn_pause.Location = New System.Drawing.Point(723, 87)
        Me.btn_pause.Name = "btn_pause"
        Me.btn_pause.Size = New System.Drawing.Size(89, 32)
        Me.btn_pause.TabIndex = 26
        Me.btn_pause.Text = "Pause"
        Me.btn_pause.UseVisualStyleBackColor = True
        '
        'btn_end_test
        '
        Me.btn_end_test.Location = New System.Drawing.Point(813, 87)
        Me.btn_end_test.Name = "btn_end_test"
        Me.btn_end_test.Size = New System.Drawing.Size(84, 32)
        Me.btn_end_test.TabIndex = 27
        Me.btn_end_test.Text = "End Test"
        Me.btn_end_test.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(23, 127)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 28
        '
        'Timer1
        '
        '
        'grpbox_text_entry
        '
        Me.grpbox_text_entry.Controls.Add(Me.rich_txtbox)
        Me.grpbox_text_entry.Enabled = False
        Me.grpbox_text_entry.Location = New System.Drawing.Point(11, 436)
        Me.grpbox_text_entry.Name = "grpbox_text_entry"
        Me.grpbox_text_entry.Size = New System.Drawing.Size(1185, 254)
        Me.grpbox_text_entry.TabIndex = 29
        Me.grpbox_text_entry.TabStop = False
        '
        'rich_txtbox
        '
        Me.rich_txtbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rich_txtbox.Font = New System.Drawing.Font("DisplayFont", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rich_txtbox.Location = New System.Drawing.Point(3, 16)
        Me.rich_txtbox.Name = "rich_txtbox"
        Me.rich_txtbox.Size = New System.Drawing.Size(1179, 235)
        Me.rich_txtbox.TabIndex = 0
        Me.rich_txtbox.Text = ""
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(11, 125)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1185, 312)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(369, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 15)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Font Style: "
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(448, 95)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(49, 17)
        Me.RadioButton1.TabIndex = 31
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Hindi"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(497, 95)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 17)
        Me.RadioButton2.TabIndex = 32
        Me.RadioButton2.Text = "Arial-U"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'btn_font
        '
        Me.btn_font.Location = New System.Drawing.Point(558, 87)
        Me.btn_font.Name = "btn_font"
        Me.btn_font.Size = New System.Drawing.Size(79, 32)
        Me.btn_font.TabIndex = 33
        Me.btn_font.Text = "Font"
        Me.btn_font.UseVisualStyleBackColor = True
        '
        'BtnActivateNow
        '
        Me.BtnActivateNow.AutoSize = True
        Me.BtnActivateNow.Font = New System.Drawing.Font("DisplayFont", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnActivateNow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnActivateNow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnActivateNow.Location = New System.Drawing.Point(1007, 86)
        Me.BtnActivateNow.Name = "BtnActivateNow"
        Me.BtnActivateNow.Size = New System.Drawing.Size(191, 32)
        Me.BtnActivateNow.TabIndex = 206
        Me.BtnActivateNow.Text = "Activate License"
        Me.BtnActivateNow.UseVisualStyleBackColor = True
        '
        'LicenceTimer
        '
        Me.LicenceTimer.Enabled = True
        Me.LicenceTimer.Interval = 1000
        '
        'BackgroundWorker1
        '
        '
        'C1SizerLight1
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 702)
        Me.Controls.Add(Me.BtnActivateNow)
        Me.Controls.Add(Me.btn_font)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.grpbox_text_entry)
        Me.Controls.Add(Me.btn_end_test)
        Me.Controls.Add(Me.btn_pause)
        Me.Controls.Add(Me.btn_start)
        Me.Controls.Add(Me.btn_lock_deletion)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt_time_limit)
        Me.Controls.Add(Me.lbl_time_limit)
        Me.Controls.Add(Me.btn_add_text_file)
        Me.Controls.Add(Me.btn_add_image)
        Me.Controls.Add(Me.lbl_cpm)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ans_total_time)
        Me.Controls.Add(Me.ans_time_remaining)
        Me.Controls.Add(Me.ans_total_keypressd)
        Me.Controls.Add(Me.ans_delete_pressed)
        Me.Controls.Add(Me.ans_net_pressed)
        Me.Controls.Add(Me.lbl_speed_wpm)
        Me.Controls.Add(Me.lbl_wpm)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grpbox_text_entry.ResumeLayout(False)
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_wpm As System.Windows.Forms.Label
    Friend WithEvents lbl_speed_wpm As System.Windows.Forms.Label
    Friend WithEvents ans_net_pressed As System.Windows.Forms.Label
    Friend WithEvents ans_delete_pressed As System.Windows.Forms.Label
    Friend WithEvents ans_total_keypressd As System.Windows.Forms.Label
    Friend WithEvents ans_time_remaining As System.Windows.Forms.Label
    Friend WithEvents ans_total_time As System.Windows.Forms.Label
    Friend WithEvents lbl_cpm As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btn_add_image As System.Windows.Forms.Button
    Friend WithEvents btn_add_text_file As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_time_limit As System.Windows.Forms.TextBox
    Friend WithEvents lbl_time_limit As System.Windows.Forms.Label
    Friend WithEvents btn_lock_deletion As System.Windows.Forms.Button
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents btn_pause As System.Windows.Forms.Button
    Friend WithEvents btn_end_test As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents grpbox_text_entry As System.Windows.Forms.GroupBox
    Friend WithEvents rich_txtbox As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_font As System.Windows.Forms.Button
    Friend WithEvents BtnActivateNow As System.Windows.Forms.Button
    Friend WithEvents LicenceTimer As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents C1SizerLight1 As C1.Win.C1Sizer.C1SizerLight

End Class
