<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hint2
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
        Me.go_B = New System.Windows.Forms.Button()
        Me.user_request_L = New System.Windows.Forms.Label()
        Me.hint_text = New System.Windows.Forms.TextBox()
        Me.dummy_L = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'go_B
        '
        Me.go_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.go_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.go_B.ForeColor = System.Drawing.Color.Black
        Me.go_B.Location = New System.Drawing.Point(479, 100)
        Me.go_B.Name = "go_B"
        Me.go_B.Size = New System.Drawing.Size(53, 30)
        Me.go_B.TabIndex = 0
        Me.go_B.Text = "OK"
        Me.go_B.UseVisualStyleBackColor = False
        '
        'user_request_L
        '
        Me.user_request_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.user_request_L.Location = New System.Drawing.Point(12, 103)
        Me.user_request_L.Name = "user_request_L"
        Me.user_request_L.Size = New System.Drawing.Size(461, 26)
        Me.user_request_L.TabIndex = 1
        Me.user_request_L.Text = "by user"
        Me.user_request_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hint_text
        '
        Me.hint_text.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hint_text.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hint_text.Location = New System.Drawing.Point(30, 12)
        Me.hint_text.Multiline = True
        Me.hint_text.Name = "hint_text"
        Me.hint_text.ReadOnly = True
        Me.hint_text.Size = New System.Drawing.Size(486, 69)
        Me.hint_text.TabIndex = 2
        Me.hint_text.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dummy_L
        '
        Me.dummy_L.AutoSize = True
        Me.dummy_L.Location = New System.Drawing.Point(532, 9)
        Me.dummy_L.Name = "dummy_L"
        Me.dummy_L.Size = New System.Drawing.Size(0, 13)
        Me.dummy_L.TabIndex = 3
        '
        'hint2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.dummy_L)
        Me.Controls.Add(Me.hint_text)
        Me.Controls.Add(Me.user_request_L)
        Me.Controls.Add(Me.go_B)
        Me.Name = "hint2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "hint2"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents go_B As System.Windows.Forms.Button
    Friend WithEvents user_request_L As System.Windows.Forms.Label
    Friend WithEvents hint_text As System.Windows.Forms.TextBox
    Friend WithEvents dummy_L As System.Windows.Forms.Label
End Class
