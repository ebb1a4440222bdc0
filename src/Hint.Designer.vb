<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hint))
        Me.hint_text = New System.Windows.Forms.TextBox()
        Me.dummy_L = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'hint_text
        '
        Me.hint_text.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.hint_text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.hint_text.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hint_text.ForeColor = System.Drawing.SystemColors.WindowText
        Me.hint_text.Location = New System.Drawing.Point(12, 12)
        Me.hint_text.Multiline = True
        Me.hint_text.Name = "hint_text"
        Me.hint_text.ReadOnly = True
        Me.hint_text.Size = New System.Drawing.Size(441, 60)
        Me.hint_text.TabIndex = 0
        Me.hint_text.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dummy_L
        '
        Me.dummy_L.AutoSize = True
        Me.dummy_L.Location = New System.Drawing.Point(414, 75)
        Me.dummy_L.Name = "dummy_L"
        Me.dummy_L.Size = New System.Drawing.Size(0, 14)
        Me.dummy_L.TabIndex = 1
        '
        'Hint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(465, 89)
        Me.ControlBox = False
        Me.Controls.Add(Me.dummy_L)
        Me.Controls.Add(Me.hint_text)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Hint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hinweis"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hint_text As System.Windows.Forms.TextBox
    Friend WithEvents dummy_L As System.Windows.Forms.Label
End Class
