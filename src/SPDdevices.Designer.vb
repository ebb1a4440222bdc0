<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SPDdevices
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SPDdevices))
        Me.ELRETRA_MCM_no_L = New System.Windows.Forms.Label
        Me.description_L = New System.Windows.Forms.Label
        Me.location_T = New System.Windows.Forms.TextBox
        Me.busaddress_T = New System.Windows.Forms.TextBox
        Me.comment_T = New System.Windows.Forms.TextBox
        Me.change_B = New System.Windows.Forms.Button
        Me.close_B = New System.Windows.Forms.Button
        Me.data = New System.Windows.Forms.DataGridView
        Me.SPDno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.identno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.terminal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.comment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ELRETRA_MCM_no_L
        '
        Me.ELRETRA_MCM_no_L.AutoSize = True
        Me.ELRETRA_MCM_no_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ELRETRA_MCM_no_L.Location = New System.Drawing.Point(28, 68)
        Me.ELRETRA_MCM_no_L.Name = "ELRETRA_MCM_no_L"
        Me.ELRETRA_MCM_no_L.Size = New System.Drawing.Size(124, 16)
        Me.ELRETRA_MCM_no_L.TabIndex = 0
        Me.ELRETRA_MCM_no_L.Text = "ELRETRA MCM Adresse"
        '
        'description_L
        '
        Me.description_L.AutoSize = True
        Me.description_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.description_L.Location = New System.Drawing.Point(260, 68)
        Me.description_L.Name = "description_L"
        Me.description_L.Size = New System.Drawing.Size(95, 16)
        Me.description_L.TabIndex = 1
        Me.description_L.Text = "Beschreibung"
        '
        'location_T
        '
        Me.location_T.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.location_T.Location = New System.Drawing.Point(31, 22)
        Me.location_T.Name = "location_T"
        Me.location_T.ReadOnly = True
        Me.location_T.Size = New System.Drawing.Size(841, 26)
        Me.location_T.TabIndex = 2
        '
        'busaddress_T
        '
        Me.busaddress_T.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.busaddress_T.Location = New System.Drawing.Point(173, 65)
        Me.busaddress_T.Name = "busaddress_T"
        Me.busaddress_T.ReadOnly = True
        Me.busaddress_T.Size = New System.Drawing.Size(59, 22)
        Me.busaddress_T.TabIndex = 3
        Me.busaddress_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'comment_T
        '
        Me.comment_T.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comment_T.Location = New System.Drawing.Point(376, 63)
        Me.comment_T.Name = "comment_T"
        Me.comment_T.ReadOnly = True
        Me.comment_T.Size = New System.Drawing.Size(496, 26)
        Me.comment_T.TabIndex = 4
        '
        'change_B
        '
        Me.change_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.change_B.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.change_B.ForeColor = System.Drawing.Color.Black
        Me.change_B.Location = New System.Drawing.Point(31, 397)
        Me.change_B.Name = "change_B"
        Me.change_B.Size = New System.Drawing.Size(253, 39)
        Me.change_B.TabIndex = 5
        Me.change_B.Text = "Freigabe zum Ändern"
        Me.change_B.UseVisualStyleBackColor = False
        '
        'close_B
        '
        Me.close_B.BackColor = System.Drawing.Color.Gray
        Me.close_B.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.close_B.ForeColor = System.Drawing.Color.Black
        Me.close_B.Location = New System.Drawing.Point(624, 397)
        Me.close_B.Name = "close_B"
        Me.close_B.Size = New System.Drawing.Size(248, 39)
        Me.close_B.TabIndex = 6
        Me.close_B.Text = "Schliessen"
        Me.close_B.UseVisualStyleBackColor = False
        '
        'data
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.data.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.data.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.data.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SPDno, Me.type, Me.identno, Me.terminal, Me.comment})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.data.DefaultCellStyle = DataGridViewCellStyle5
        Me.data.Location = New System.Drawing.Point(31, 111)
        Me.data.Name = "data"
        Me.data.Size = New System.Drawing.Size(841, 265)
        Me.data.TabIndex = 8
        '
        'SPDno
        '
        Me.SPDno.HeaderText = "SPD Nr."
        Me.SPDno.Name = "SPDno"
        Me.SPDno.Width = 70
        '
        'type
        '
        Me.type.HeaderText = "Typbezeichnung"
        Me.type.Name = "type"
        '
        'identno
        '
        Me.identno.HeaderText = "Ident-Nr."
        Me.identno.Name = "identno"
        '
        'terminal
        '
        Me.terminal.HeaderText = "Klemmmenbezeichnung"
        Me.terminal.Name = "terminal"
        Me.terminal.Width = 200
        '
        'comment
        '
        Me.comment.HeaderText = "Kommentar"
        Me.comment.Name = "comment"
        Me.comment.Width = 328
        '
        'SPDdevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.data)
        Me.Controls.Add(Me.close_B)
        Me.Controls.Add(Me.change_B)
        Me.Controls.Add(Me.comment_T)
        Me.Controls.Add(Me.busaddress_T)
        Me.Controls.Add(Me.location_T)
        Me.Controls.Add(Me.description_L)
        Me.Controls.Add(Me.ELRETRA_MCM_no_L)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SPDdevices"
        Me.Text = "SPD Info"
        CType(Me.data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ELRETRA_MCM_no_L As System.Windows.Forms.Label
    Friend WithEvents description_L As System.Windows.Forms.Label
    Friend WithEvents location_T As System.Windows.Forms.TextBox
    Friend WithEvents busaddress_T As System.Windows.Forms.TextBox
    Friend WithEvents comment_T As System.Windows.Forms.TextBox
    Friend WithEvents change_B As System.Windows.Forms.Button
    Friend WithEvents close_B As System.Windows.Forms.Button
    Friend WithEvents data As System.Windows.Forms.DataGridView
    Friend WithEvents SPDno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents identno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents terminal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip
End Class
