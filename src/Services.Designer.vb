<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Services
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Services))
        Me.command_CB = New System.Windows.Forms.ComboBox
        Me.parameter_CB = New System.Windows.Forms.ComboBox
        Me.send_B = New System.Windows.Forms.Button
        Me.command_L = New System.Windows.Forms.Label
        Me.parameter_L = New System.Windows.Forms.Label
        Me.exit_B = New System.Windows.Forms.Button
        Me.busAddress_CB = New System.Windows.Forms.ComboBox
        Me.busAddress_L = New System.Windows.Forms.Label
        Me.ReceiveDisplay_T = New System.Windows.Forms.TextBox
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.description_L = New System.Windows.Forms.Label
        Me.comment_T = New System.Windows.Forms.TextBox
        Me.location_T = New System.Windows.Forms.TextBox
        Me.continue_B = New System.Windows.Forms.Button
        Me.cancel_B = New System.Windows.Forms.Button
        Me.progress_bar = New System.Windows.Forms.ProgressBar
        Me.help_T = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'command_CB
        '
        Me.command_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.command_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command_CB.FormattingEnabled = True
        Me.command_CB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.command_CB.Items.AddRange(New Object() {"", "Check all SPDs of selected ELRETRA MCM XT", "Check single SPD of selected ELRETRA MCM XT", "Find SPD within range of selected ELRETRA MCM XT", "program all SPDs of selected ELRETRA MCM XT", "Program single SPD for use with selected ELRETRA MCM XT", "Reset single SPD of selected ELRETRA MCM XT to delivery status", "Software version of selected ELRETRA MCM XT"})
        Me.command_CB.Location = New System.Drawing.Point(35, 533)
        Me.command_CB.Name = "command_CB"
        Me.command_CB.Size = New System.Drawing.Size(407, 24)
        Me.command_CB.TabIndex = 0
        Me.ToolTip2.SetToolTip(Me.command_CB, "?")
        '
        'parameter_CB
        '
        Me.parameter_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.parameter_CB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parameter_CB.FormattingEnabled = True
        Me.parameter_CB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.parameter_CB.Items.AddRange(New Object() {"", "SPD 1", "SPD 2", "SPD 3", "SPD 4", "SPD 5", "SPD 6", "SPD 7", "SPD 8", "SPD 9", "SPD 10"})
        Me.parameter_CB.Location = New System.Drawing.Point(448, 533)
        Me.parameter_CB.Name = "parameter_CB"
        Me.parameter_CB.Size = New System.Drawing.Size(138, 24)
        Me.parameter_CB.TabIndex = 2
        Me.ToolTip2.SetToolTip(Me.parameter_CB, "?")
        '
        'send_B
        '
        Me.send_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.send_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.send_B.Location = New System.Drawing.Point(35, 560)
        Me.send_B.Name = "send_B"
        Me.send_B.Size = New System.Drawing.Size(551, 32)
        Me.send_B.TabIndex = 3
        Me.send_B.Text = "Send command"
        Me.ToolTip2.SetToolTip(Me.send_B, "?")
        Me.send_B.UseVisualStyleBackColor = False
        '
        'command_L
        '
        Me.command_L.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command_L.Location = New System.Drawing.Point(37, 506)
        Me.command_L.Name = "command_L"
        Me.command_L.Size = New System.Drawing.Size(405, 24)
        Me.command_L.TabIndex = 4
        Me.command_L.Text = "Select command"
        Me.command_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'parameter_L
        '
        Me.parameter_L.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parameter_L.Location = New System.Drawing.Point(448, 506)
        Me.parameter_L.Name = "parameter_L"
        Me.parameter_L.Size = New System.Drawing.Size(138, 23)
        Me.parameter_L.TabIndex = 5
        Me.parameter_L.Text = "Select  parameter"
        Me.parameter_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'exit_B
        '
        Me.exit_B.BackColor = System.Drawing.Color.Red
        Me.exit_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exit_B.Location = New System.Drawing.Point(724, 527)
        Me.exit_B.Name = "exit_B"
        Me.exit_B.Size = New System.Drawing.Size(135, 65)
        Me.exit_B.TabIndex = 6
        Me.exit_B.Text = "Exit Service Console"
        Me.ToolTip2.SetToolTip(Me.exit_B, "?")
        Me.exit_B.UseVisualStyleBackColor = False
        '
        'busAddress_CB
        '
        Me.busAddress_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.busAddress_CB.FormattingEnabled = True
        Me.busAddress_CB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.busAddress_CB.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.busAddress_CB.Location = New System.Drawing.Point(226, 61)
        Me.busAddress_CB.Name = "busAddress_CB"
        Me.busAddress_CB.Size = New System.Drawing.Size(61, 21)
        Me.busAddress_CB.TabIndex = 7
        Me.ToolTip2.SetToolTip(Me.busAddress_CB, "?")
        '
        'busAddress_L
        '
        Me.busAddress_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.busAddress_L.Location = New System.Drawing.Point(31, 63)
        Me.busAddress_L.Name = "busAddress_L"
        Me.busAddress_L.Size = New System.Drawing.Size(189, 19)
        Me.busAddress_L.TabIndex = 8
        Me.busAddress_L.Text = "Select bus address "
        '
        'ReceiveDisplay_T
        '
        Me.ReceiveDisplay_T.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceiveDisplay_T.Location = New System.Drawing.Point(35, 101)
        Me.ReceiveDisplay_T.Multiline = True
        Me.ReceiveDisplay_T.Name = "ReceiveDisplay_T"
        Me.ReceiveDisplay_T.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ReceiveDisplay_T.Size = New System.Drawing.Size(822, 292)
        Me.ReceiveDisplay_T.TabIndex = 9
        Me.ToolTip2.SetToolTip(Me.ReceiveDisplay_T, "?")
        '
        'description_L
        '
        Me.description_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.description_L.Location = New System.Drawing.Point(320, 63)
        Me.description_L.Name = "description_L"
        Me.description_L.Size = New System.Drawing.Size(155, 19)
        Me.description_L.TabIndex = 10
        Me.description_L.Text = "Beschreibung"
        '
        'comment_T
        '
        Me.comment_T.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comment_T.Location = New System.Drawing.Point(490, 60)
        Me.comment_T.Name = "comment_T"
        Me.comment_T.ReadOnly = True
        Me.comment_T.Size = New System.Drawing.Size(367, 26)
        Me.comment_T.TabIndex = 11
        '
        'location_T
        '
        Me.location_T.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.location_T.Location = New System.Drawing.Point(35, 21)
        Me.location_T.Name = "location_T"
        Me.location_T.ReadOnly = True
        Me.location_T.Size = New System.Drawing.Size(822, 26)
        Me.location_T.TabIndex = 12
        '
        'continue_B
        '
        Me.continue_B.BackColor = System.Drawing.Color.Green
        Me.continue_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.continue_B.Location = New System.Drawing.Point(592, 527)
        Me.continue_B.Name = "continue_B"
        Me.continue_B.Size = New System.Drawing.Size(126, 32)
        Me.continue_B.TabIndex = 13
        Me.continue_B.Text = "Continue"
        Me.continue_B.UseVisualStyleBackColor = False
        '
        'cancel_B
        '
        Me.cancel_B.BackColor = System.Drawing.Color.Tomato
        Me.cancel_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancel_B.Location = New System.Drawing.Point(592, 560)
        Me.cancel_B.Name = "cancel_B"
        Me.cancel_B.Size = New System.Drawing.Size(126, 32)
        Me.cancel_B.TabIndex = 14
        Me.cancel_B.Text = "Cancel"
        Me.cancel_B.UseVisualStyleBackColor = False
        '
        'progress_bar
        '
        Me.progress_bar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.progress_bar.Location = New System.Drawing.Point(35, 399)
        Me.progress_bar.Name = "progress_bar"
        Me.progress_bar.Size = New System.Drawing.Size(822, 23)
        Me.progress_bar.TabIndex = 15
        '
        'help_T
        '
        Me.help_T.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.help_T.ForeColor = System.Drawing.Color.Red
        Me.help_T.Location = New System.Drawing.Point(36, 428)
        Me.help_T.Multiline = True
        Me.help_T.Name = "help_T"
        Me.help_T.ReadOnly = True
        Me.help_T.Size = New System.Drawing.Size(821, 65)
        Me.help_T.TabIndex = 16
        '
        'Services
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 604)
        Me.ControlBox = False
        Me.Controls.Add(Me.help_T)
        Me.Controls.Add(Me.progress_bar)
        Me.Controls.Add(Me.cancel_B)
        Me.Controls.Add(Me.continue_B)
        Me.Controls.Add(Me.location_T)
        Me.Controls.Add(Me.comment_T)
        Me.Controls.Add(Me.description_L)
        Me.Controls.Add(Me.ReceiveDisplay_T)
        Me.Controls.Add(Me.busAddress_L)
        Me.Controls.Add(Me.busAddress_CB)
        Me.Controls.Add(Me.exit_B)
        Me.Controls.Add(Me.parameter_L)
        Me.Controls.Add(Me.command_L)
        Me.Controls.Add(Me.send_B)
        Me.Controls.Add(Me.parameter_CB)
        Me.Controls.Add(Me.command_CB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Services"
        Me.Text = "Service Console"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents command_CB As System.Windows.Forms.ComboBox
    Friend WithEvents parameter_CB As System.Windows.Forms.ComboBox
    Friend WithEvents send_B As System.Windows.Forms.Button
    Friend WithEvents command_L As System.Windows.Forms.Label
    Friend WithEvents parameter_L As System.Windows.Forms.Label
    Friend WithEvents exit_B As System.Windows.Forms.Button
    Friend WithEvents busAddress_CB As System.Windows.Forms.ComboBox
    Friend WithEvents busAddress_L As System.Windows.Forms.Label
    Friend WithEvents ReceiveDisplay_T As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip

    Friend WithEvents description_L As System.Windows.Forms.Label
    Friend WithEvents comment_T As System.Windows.Forms.TextBox
    Friend WithEvents location_T As System.Windows.Forms.TextBox
    Friend WithEvents continue_B As System.Windows.Forms.Button
    Friend WithEvents cancel_B As System.Windows.Forms.Button

    Friend WithEvents progress_bar As System.Windows.Forms.ProgressBar
    Friend WithEvents help_T As System.Windows.Forms.TextBox
End Class
