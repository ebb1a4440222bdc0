<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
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
        Me.components = New System.ComponentModel.Container()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.poll_timer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.main_menu = New System.Windows.Forms.MenuStrip()
        Me.service_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.service_sub_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.help_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.help_sub_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.languages_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.german_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.english_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.french_menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.comport_L = New System.Windows.Forms.Label()
        Me.comport_CB = New System.Windows.Forms.ComboBox()
        Me.online_B = New System.Windows.Forms.Button()
        Me.title_T = New System.Windows.Forms.TextBox()
        Me.message_L = New System.Windows.Forms.Label()
        Me.busaddress_L = New System.Windows.Forms.Label()
        Me.status_L = New System.Windows.Forms.Label()
        Me.id1_T = New System.Windows.Forms.TextBox()
        Me.id2_T = New System.Windows.Forms.TextBox()
        Me.id3_T = New System.Windows.Forms.TextBox()
        Me.id4_T = New System.Windows.Forms.TextBox()
        Me.id5_T = New System.Windows.Forms.TextBox()
        Me.id6_T = New System.Windows.Forms.TextBox()
        Me.id7_T = New System.Windows.Forms.TextBox()
        Me.id8_T = New System.Windows.Forms.TextBox()
        Me.id9_T = New System.Windows.Forms.TextBox()
        Me.id10_T = New System.Windows.Forms.TextBox()
        Me.id11_T = New System.Windows.Forms.TextBox()
        Me.id12_T = New System.Windows.Forms.TextBox()
        Me.id13_T = New System.Windows.Forms.TextBox()
        Me.id14_T = New System.Windows.Forms.TextBox()
        Me.id15_T = New System.Windows.Forms.TextBox()
        Me.main_menu.SuspendLayout()
        Me.SuspendLayout()
        '
        'poll_timer
        '
        Me.poll_timer.Enabled = True
        '
        'main_menu
        '
        Me.main_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.service_menu, Me.help_menu, Me.languages_menu})
        Me.main_menu.Location = New System.Drawing.Point(0, 0)
        Me.main_menu.Name = "main_menu"
        Me.main_menu.Size = New System.Drawing.Size(560, 24)
        Me.main_menu.TabIndex = 0
        '
        'service_menu
        '
        Me.service_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.service_sub_menu})
        Me.service_menu.Name = "service_menu"
        Me.service_menu.Text = "Service"
        '
        'service_sub_menu
        '
        Me.service_sub_menu.Name = "service_sub_menu"
        Me.service_sub_menu.Text = "Service Console"
        '
        'help_menu
        '
        Me.help_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.help_sub_menu})
        Me.help_menu.Name = "help_menu"
        Me.help_menu.Text = "?"
        '
        'help_sub_menu
        '
        Me.help_sub_menu.Name = "help_sub_menu"
        Me.help_sub_menu.Text = "Info"
        '
        'languages_menu
        '
        Me.languages_menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.german_menu, Me.english_menu, Me.french_menu})
        Me.languages_menu.Name = "languages_menu"
        Me.languages_menu.Text = "Deutsch"
        '
        'german_menu
        '
        Me.german_menu.Name = "german_menu"
        Me.german_menu.Text = "Deutsch"
        '
        'english_menu
        '
        Me.english_menu.Name = "english_menu"
        Me.english_menu.Text = "Englisch"
        '
        'french_menu
        '
        Me.french_menu.Name = "french_menu"
        Me.french_menu.Text = "Französisch"
        '
        'comport_L
        '
        Me.comport_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comport_L.Location = New System.Drawing.Point(20, 35)
        Me.comport_L.Name = "comport_L"
        Me.comport_L.Size = New System.Drawing.Size(200, 20)
        Me.comport_L.TabIndex = 1
        Me.comport_L.Text = "COM-Port"
        '
        'comport_CB
        '
        Me.comport_CB.FormattingEnabled = True
        Me.comport_CB.Location = New System.Drawing.Point(230, 33)
        Me.comport_CB.Name = "comport_CB"
        Me.comport_CB.Size = New System.Drawing.Size(160, 21)
        Me.comport_CB.TabIndex = 2
        '
        'online_B
        '
        Me.online_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.online_B.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.online_B.Location = New System.Drawing.Point(400, 30)
        Me.online_B.Name = "online_B"
        Me.online_B.Size = New System.Drawing.Size(140, 27)
        Me.online_B.TabIndex = 3
        Me.online_B.Text = "Start"
        Me.online_B.UseVisualStyleBackColor = False
        '
        'title_T
        '
        Me.title_T.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title_T.Location = New System.Drawing.Point(20, 65)
        Me.title_T.Name = "title_T"
        Me.title_T.Size = New System.Drawing.Size(520, 26)
        Me.title_T.TabIndex = 4
        '
        'busaddress_L
        '
        Me.busaddress_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.busaddress_L.Location = New System.Drawing.Point(20, 100)
        Me.busaddress_L.Name = "busaddress_L"
        Me.busaddress_L.Size = New System.Drawing.Size(200, 20)
        Me.busaddress_L.Text = "Busadresse"
        '
        'status_L
        '
        Me.status_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.status_L.Location = New System.Drawing.Point(440, 100)
        Me.status_L.Name = "status_L"
        Me.status_L.Size = New System.Drawing.Size(110, 20)
        Me.status_L.Text = "SPD Zustand"
        Me.status_L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'id1_T
        '
        Me.id1_T.Location = New System.Drawing.Point(70, 126)
        Me.id1_T.Name = "id1_T"
        Me.id1_T.Size = New System.Drawing.Size(380, 20)
        Me.id1_T.TabIndex = 5
        '
        'id2_T
        '
        Me.id2_T.Location = New System.Drawing.Point(70, 152)
        Me.id2_T.Name = "id2_T"
        Me.id2_T.Size = New System.Drawing.Size(380, 20)
        Me.id2_T.TabIndex = 6
        '
        'id3_T
        '
        Me.id3_T.Location = New System.Drawing.Point(70, 178)
        Me.id3_T.Name = "id3_T"
        Me.id3_T.Size = New System.Drawing.Size(380, 20)
        Me.id3_T.TabIndex = 7
        '
        'id4_T
        '
        Me.id4_T.Location = New System.Drawing.Point(70, 204)
        Me.id4_T.Name = "id4_T"
        Me.id4_T.Size = New System.Drawing.Size(380, 20)
        Me.id4_T.TabIndex = 8
        '
        'id5_T
        '
        Me.id5_T.Location = New System.Drawing.Point(70, 230)
        Me.id5_T.Name = "id5_T"
        Me.id5_T.Size = New System.Drawing.Size(380, 20)
        Me.id5_T.TabIndex = 9
        '
        'id6_T
        '
        Me.id6_T.Location = New System.Drawing.Point(70, 256)
        Me.id6_T.Name = "id6_T"
        Me.id6_T.Size = New System.Drawing.Size(380, 20)
        Me.id6_T.TabIndex = 10
        '
        'id7_T
        '
        Me.id7_T.Location = New System.Drawing.Point(70, 282)
        Me.id7_T.Name = "id7_T"
        Me.id7_T.Size = New System.Drawing.Size(380, 20)
        Me.id7_T.TabIndex = 11
        '
        'id8_T
        '
        Me.id8_T.Location = New System.Drawing.Point(70, 308)
        Me.id8_T.Name = "id8_T"
        Me.id8_T.Size = New System.Drawing.Size(380, 20)
        Me.id8_T.TabIndex = 12
        '
        'id9_T
        '
        Me.id9_T.Location = New System.Drawing.Point(70, 334)
        Me.id9_T.Name = "id9_T"
        Me.id9_T.Size = New System.Drawing.Size(380, 20)
        Me.id9_T.TabIndex = 13
        '
        'id10_T
        '
        Me.id10_T.Location = New System.Drawing.Point(70, 360)
        Me.id10_T.Name = "id10_T"
        Me.id10_T.Size = New System.Drawing.Size(380, 20)
        Me.id10_T.TabIndex = 14
        '
        'id11_T
        '
        Me.id11_T.Location = New System.Drawing.Point(70, 386)
        Me.id11_T.Name = "id11_T"
        Me.id11_T.Size = New System.Drawing.Size(380, 20)
        Me.id11_T.TabIndex = 15
        '
        'id12_T
        '
        Me.id12_T.Location = New System.Drawing.Point(70, 412)
        Me.id12_T.Name = "id12_T"
        Me.id12_T.Size = New System.Drawing.Size(380, 20)
        Me.id12_T.TabIndex = 16
        '
        'id13_T
        '
        Me.id13_T.Location = New System.Drawing.Point(70, 438)
        Me.id13_T.Name = "id13_T"
        Me.id13_T.Size = New System.Drawing.Size(380, 20)
        Me.id13_T.TabIndex = 17
        '
        'id14_T
        '
        Me.id14_T.Location = New System.Drawing.Point(70, 464)
        Me.id14_T.Name = "id14_T"
        Me.id14_T.Size = New System.Drawing.Size(380, 20)
        Me.id14_T.TabIndex = 18
        '
        'id15_T
        '
        Me.id15_T.Location = New System.Drawing.Point(70, 490)
        Me.id15_T.Name = "id15_T"
        Me.id15_T.Size = New System.Drawing.Size(380, 20)
        Me.id15_T.TabIndex = 19
        '
        'message_L
        '
        Me.message_L.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.message_L.ForeColor = System.Drawing.Color.Red
        Me.message_L.Location = New System.Drawing.Point(20, 520)
        Me.message_L.Name = "message_L"
        Me.message_L.Size = New System.Drawing.Size(520, 40)
        '
        'Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 570)
        Me.Controls.Add(Me.message_L)
        Me.Controls.Add(Me.id15_T)
        Me.Controls.Add(Me.id14_T)
        Me.Controls.Add(Me.id13_T)
        Me.Controls.Add(Me.id12_T)
        Me.Controls.Add(Me.id11_T)
        Me.Controls.Add(Me.id10_T)
        Me.Controls.Add(Me.id9_T)
        Me.Controls.Add(Me.id8_T)
        Me.Controls.Add(Me.id7_T)
        Me.Controls.Add(Me.id6_T)
        Me.Controls.Add(Me.id5_T)
        Me.Controls.Add(Me.id4_T)
        Me.Controls.Add(Me.id3_T)
        Me.Controls.Add(Me.id2_T)
        Me.Controls.Add(Me.id1_T)
        Me.Controls.Add(Me.status_L)
        Me.Controls.Add(Me.busaddress_L)
        Me.Controls.Add(Me.title_T)
        Me.Controls.Add(Me.online_B)
        Me.Controls.Add(Me.comport_CB)
        Me.Controls.Add(Me.comport_L)
        Me.Controls.Add(Me.main_menu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.main_menu
        Me.MaximizeBox = False
        Me.Name = "Start"
        Me.Text = "Status Display"
        Me.main_menu.ResumeLayout(False)
        Me.main_menu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents poll_timer As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents main_menu As System.Windows.Forms.MenuStrip
    Friend WithEvents service_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents service_sub_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents help_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents help_sub_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents languages_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents german_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents english_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents french_menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents comport_L As System.Windows.Forms.Label
    Friend WithEvents comport_CB As System.Windows.Forms.ComboBox
    Friend WithEvents online_B As System.Windows.Forms.Button
    Friend WithEvents title_T As System.Windows.Forms.TextBox
    Friend WithEvents message_L As System.Windows.Forms.Label
    Friend WithEvents busaddress_L As System.Windows.Forms.Label
    Friend WithEvents status_L As System.Windows.Forms.Label
    Friend WithEvents id1_T As System.Windows.Forms.TextBox
    Friend WithEvents id2_T As System.Windows.Forms.TextBox
    Friend WithEvents id3_T As System.Windows.Forms.TextBox
    Friend WithEvents id4_T As System.Windows.Forms.TextBox
    Friend WithEvents id5_T As System.Windows.Forms.TextBox
    Friend WithEvents id6_T As System.Windows.Forms.TextBox
    Friend WithEvents id7_T As System.Windows.Forms.TextBox
    Friend WithEvents id8_T As System.Windows.Forms.TextBox
    Friend WithEvents id9_T As System.Windows.Forms.TextBox
    Friend WithEvents id10_T As System.Windows.Forms.TextBox
    Friend WithEvents id11_T As System.Windows.Forms.TextBox
    Friend WithEvents id12_T As System.Windows.Forms.TextBox
    Friend WithEvents id13_T As System.Windows.Forms.TextBox
    Friend WithEvents id14_T As System.Windows.Forms.TextBox
    Friend WithEvents id15_T As System.Windows.Forms.TextBox
End Class
