<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PopupForm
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
        Me.rightWrongGameOverPictureBox = New System.Windows.Forms.PictureBox()
        Me.closePopupTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.rightWrongGameOverPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rightWrongGameOverPictureBox
        '
        Me.rightWrongGameOverPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rightWrongGameOverPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.rightWrongGameOverPictureBox.Name = "rightWrongGameOverPictureBox"
        Me.rightWrongGameOverPictureBox.Size = New System.Drawing.Size(117, 104)
        Me.rightWrongGameOverPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.rightWrongGameOverPictureBox.TabIndex = 0
        Me.rightWrongGameOverPictureBox.TabStop = False
        '
        'closePopupTimer
        '
        Me.closePopupTimer.Interval = 1000
        '
        'PopupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(117, 104)
        Me.Controls.Add(Me.rightWrongGameOverPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PopupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.rightWrongGameOverPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rightWrongGameOverPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents closePopupTimer As System.Windows.Forms.Timer

End Class
