<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphic_hint_change_mode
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
        Me.text1_L = New System.Windows.Forms.Label()
        Me.ok_B = New System.Windows.Forms.Button()
        Me.cancel_B = New System.Windows.Forms.Button()
        Me.picture1 = New System.Windows.Forms.PictureBox()
        Me.picture2 = New System.Windows.Forms.PictureBox()
        Me.topheader_L = New System.Windows.Forms.Label()
        Me.text2_T = New System.Windows.Forms.TextBox()
        Me.bottomheader_T = New System.Windows.Forms.TextBox()
        CType(Me.picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'text1_L
        '
        Me.text1_L.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text1_L.Location = New System.Drawing.Point(101, 47)
        Me.text1_L.Name = "text1_L"
        Me.text1_L.Size = New System.Drawing.Size(387, 27)
        Me.text1_L.TabIndex = 2
        Me.text1_L.Text = "Label1"
        Me.text1_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ok_B
        '
        Me.ok_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ok_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_B.Location = New System.Drawing.Point(153, 475)
        Me.ok_B.Name = "ok_B"
        Me.ok_B.Size = New System.Drawing.Size(106, 36)
        Me.ok_B.TabIndex = 5
        Me.ok_B.Text = "OK"
        Me.ok_B.UseVisualStyleBackColor = False
        '
        'cancel_B
        '
        Me.cancel_B.BackColor = System.Drawing.Color.Red
        Me.cancel_B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancel_B.Location = New System.Drawing.Point(325, 475)
        Me.cancel_B.Name = "cancel_B"
        Me.cancel_B.Size = New System.Drawing.Size(109, 36)
        Me.cancel_B.TabIndex = 6
        Me.cancel_B.Text = "cancel"
        Me.cancel_B.UseVisualStyleBackColor = False
        '
        'picture1
        '
        Me.picture1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picture1.InitialImage = Nothing
        Me.picture1.Location = New System.Drawing.Point(207, 123)
        Me.picture1.Name = "picture1"
        Me.picture1.Size = New System.Drawing.Size(170, 180)
        Me.picture1.TabIndex = 0
        Me.picture1.TabStop = False
        Me.picture1.WaitOnLoad = True
        '
        'picture2
        '
        Me.picture2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picture2.InitialImage = Nothing
        Me.picture2.Location = New System.Drawing.Point(207, 309)
        Me.picture2.Name = "picture2"
        Me.picture2.Size = New System.Drawing.Size(170, 85)
        Me.picture2.TabIndex = 10
        Me.picture2.TabStop = False
        Me.picture2.WaitOnLoad = True
        '
        'topheader_L
        '
        Me.topheader_L.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topheader_L.Location = New System.Drawing.Point(12, 9)
        Me.topheader_L.Name = "topheader_L"
        Me.topheader_L.Size = New System.Drawing.Size(578, 27)
        Me.topheader_L.TabIndex = 13
        Me.topheader_L.Text = "header"
        Me.topheader_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'text2_T
        '
        Me.text2_T.BackColor = System.Drawing.SystemColors.Window
        Me.text2_T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.text2_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.text2_T.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.text2_T.Location = New System.Drawing.Point(12, 77)
        Me.text2_T.Multiline = True
        Me.text2_T.Name = "text2_T"
        Me.text2_T.Size = New System.Drawing.Size(578, 40)
        Me.text2_T.TabIndex = 16
        Me.text2_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bottomheader_T
        '
        Me.bottomheader_T.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.bottomheader_T.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bottomheader_T.Location = New System.Drawing.Point(12, 409)
        Me.bottomheader_T.Multiline = True
        Me.bottomheader_T.Name = "bottomheader_T"
        Me.bottomheader_T.Size = New System.Drawing.Size(578, 60)
        Me.bottomheader_T.TabIndex = 18
        Me.bottomheader_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'graphic_hint_change_mode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 519)
        Me.ControlBox = False
        Me.Controls.Add(Me.bottomheader_T)
        Me.Controls.Add(Me.text2_T)
        Me.Controls.Add(Me.topheader_L)
        Me.Controls.Add(Me.picture2)
        Me.Controls.Add(Me.picture1)
        Me.Controls.Add(Me.cancel_B)
        Me.Controls.Add(Me.ok_B)
        Me.Controls.Add(Me.text1_L)
        Me.Name = "graphic_hint_change_mode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "graphic_hint"
        Me.TopMost = True
        CType(Me.picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents text1_L As System.Windows.Forms.Label
    Friend WithEvents ok_B As System.Windows.Forms.Button
    Friend WithEvents cancel_B As System.Windows.Forms.Button
    Friend WithEvents picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents topheader_L As System.Windows.Forms.Label
    Friend WithEvents text2_T As System.Windows.Forms.TextBox
    Friend WithEvents bottomheader_T As System.Windows.Forms.TextBox
End Class
