<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphic_warning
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
        Me.ok_B = New System.Windows.Forms.Button()
        Me.warning_hint = New System.Windows.Forms.TextBox()
        Me.picture1 = New System.Windows.Forms.PictureBox()
        Me.picture2 = New System.Windows.Forms.PictureBox()
        CType(Me.picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ok_B
        '
        Me.ok_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ok_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_B.Location = New System.Drawing.Point(247, 430)
        Me.ok_B.Name = "ok_B"
        Me.ok_B.Size = New System.Drawing.Size(106, 36)
        Me.ok_B.TabIndex = 0
        Me.ok_B.Text = "OK"
        Me.ok_B.UseVisualStyleBackColor = False
        '
        'warning_hint
        '
        Me.warning_hint.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.warning_hint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.warning_hint.Location = New System.Drawing.Point(12, 12)
        Me.warning_hint.Multiline = True
        Me.warning_hint.Name = "warning_hint"
        Me.warning_hint.ReadOnly = True
        Me.warning_hint.Size = New System.Drawing.Size(576, 110)
        Me.warning_hint.TabIndex = 1
        Me.warning_hint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picture1
        '
        Me.picture1.Location = New System.Drawing.Point(215, 128)
        Me.picture1.Name = "picture1"
        Me.picture1.Size = New System.Drawing.Size(170, 180)
        Me.picture1.TabIndex = 2
        Me.picture1.TabStop = False
        '
        'picture2
        '
        Me.picture2.Location = New System.Drawing.Point(215, 314)
        Me.picture2.Name = "picture2"
        Me.picture2.Size = New System.Drawing.Size(170, 85)
        Me.picture2.TabIndex = 3
        Me.picture2.TabStop = False
        '
        'graphic_warning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 478)
        Me.ControlBox = False
        Me.Controls.Add(Me.picture2)
        Me.Controls.Add(Me.picture1)
        Me.Controls.Add(Me.warning_hint)
        Me.Controls.Add(Me.ok_B)
        Me.Name = "graphic_warning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "graphic_warning"
        Me.TopMost = True
        CType(Me.picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ok_B As System.Windows.Forms.Button
    Friend WithEvents warning_hint As System.Windows.Forms.TextBox
    Friend WithEvents picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents picture2 As System.Windows.Forms.PictureBox
End Class
