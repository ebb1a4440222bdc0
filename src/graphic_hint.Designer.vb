<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphic_hint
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
        Me.text1_L = New System.Windows.Forms.Label()
        Me.picture1 = New System.Windows.Forms.PictureBox()
        Me.text2_CB = New System.Windows.Forms.CheckBox()
        Me.text2_L = New System.Windows.Forms.Label()
        CType(Me.picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ok_B
        '
        Me.ok_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ok_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_B.Location = New System.Drawing.Point(44, 310)
        Me.ok_B.Name = "ok_B"
        Me.ok_B.Size = New System.Drawing.Size(97, 35)
        Me.ok_B.TabIndex = 0
        Me.ok_B.Text = "OK"
        Me.ok_B.UseVisualStyleBackColor = False
        '
        'text1_L
        '
        Me.text1_L.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text1_L.Location = New System.Drawing.Point(41, 255)
        Me.text1_L.Name = "text1_L"
        Me.text1_L.Size = New System.Drawing.Size(550, 23)
        Me.text1_L.TabIndex = 2
        Me.text1_L.Text = "text1"
        '
        'picture1
        '
        Me.picture1.Location = New System.Drawing.Point(44, 12)
        Me.picture1.Name = "picture1"
        Me.picture1.Size = New System.Drawing.Size(250, 200)
        Me.picture1.TabIndex = 4
        Me.picture1.TabStop = False
        '
        'text2_CB
        '
        Me.text2_CB.AutoSize = True
        Me.text2_CB.Location = New System.Drawing.Point(182, 322)
        Me.text2_CB.Name = "text2_CB"
        Me.text2_CB.Size = New System.Drawing.Size(15, 14)
        Me.text2_CB.TabIndex = 5
        Me.text2_CB.UseVisualStyleBackColor = True
        '
        'text2_L
        '
        Me.text2_L.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text2_L.Location = New System.Drawing.Point(220, 319)
        Me.text2_L.Name = "text2_L"
        Me.text2_L.Size = New System.Drawing.Size(407, 23)
        Me.text2_L.TabIndex = 6
        Me.text2_L.Text = "text2"
        '
        'graphic_hint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.text2_L)
        Me.Controls.Add(Me.text2_CB)
        Me.Controls.Add(Me.picture1)
        Me.Controls.Add(Me.text1_L)
        Me.Controls.Add(Me.ok_B)
        Me.Name = "graphic_hint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.TopMost = True
        CType(Me.picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ok_B As System.Windows.Forms.Button
    Friend WithEvents text1_L As System.Windows.Forms.Label
    Friend WithEvents picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents text2_CB As System.Windows.Forms.CheckBox
    Friend WithEvents text2_L As System.Windows.Forms.Label
End Class
