<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.title_L = New System.Windows.Forms.Label()
        Me.version_L = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'title_L
        '
        Me.title_L.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.title_L.Location = New System.Drawing.Point(12, 40)
        Me.title_L.Name = "title_L"
        Me.title_L.Size = New System.Drawing.Size(436, 60)
        Me.title_L.TabIndex = 0
        Me.title_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'version_L
        '
        Me.version_L.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version_L.Location = New System.Drawing.Point(12, 110)
        Me.version_L.Name = "version_L"
        Me.version_L.Size = New System.Drawing.Size(436, 20)
        Me.version_L.TabIndex = 1
        Me.version_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.version_L)
        Me.Controls.Add(Me.title_L)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents title_L As System.Windows.Forms.Label
    Friend WithEvents version_L As System.Windows.Forms.Label
End Class
