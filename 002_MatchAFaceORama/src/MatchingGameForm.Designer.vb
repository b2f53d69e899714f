<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatchingGameForm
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
        Me.matchingGridTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.bottomRightPictureBox = New System.Windows.Forms.PictureBox()
        Me.bottomMiddlePictureBox = New System.Windows.Forms.PictureBox()
        Me.bottomLeftPictureBox = New System.Windows.Forms.PictureBox()
        Me.middleRightPictureBox = New System.Windows.Forms.PictureBox()
        Me.middleMiddlePictureBox = New System.Windows.Forms.PictureBox()
        Me.middleLeftPictureBox = New System.Windows.Forms.PictureBox()
        Me.topRightPictureBox = New System.Windows.Forms.PictureBox()
        Me.topMiddlePictureBox = New System.Windows.Forms.PictureBox()
        Me.topLeftPictureBox = New System.Windows.Forms.PictureBox()
        Me.startNewGameButton = New System.Windows.Forms.Button()
        Me.revealPicturesButton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.totalPointsLabel = New System.Windows.Forms.Label()
        Me.wrongGuessesLabel = New System.Windows.Forms.Label()
        Me.matchesLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.difficultRadioButton = New System.Windows.Forms.RadioButton()
        Me.mediumRadioButton = New System.Windows.Forms.RadioButton()
        Me.easyRadioButton = New System.Windows.Forms.RadioButton()
        Me.hidePicturesAgainTimer = New System.Windows.Forms.Timer(Me.components)
        Me.matchingGridTableLayoutPanel.SuspendLayout()
        CType(Me.bottomRightPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bottomMiddlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bottomLeftPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.middleRightPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.middleMiddlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.middleLeftPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topRightPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topMiddlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topLeftPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'matchingGridTableLayoutPanel
        '
        Me.matchingGridTableLayoutPanel.BackColor = System.Drawing.Color.White
        Me.matchingGridTableLayoutPanel.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.matchingGridTableLayoutPanel.ColumnCount = 3
        Me.matchingGridTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchingGridTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchingGridTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.bottomRightPictureBox, 2, 2)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.bottomMiddlePictureBox, 1, 2)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.bottomLeftPictureBox, 0, 2)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.middleRightPictureBox, 2, 1)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.middleMiddlePictureBox, 1, 1)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.middleLeftPictureBox, 0, 1)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.topRightPictureBox, 2, 0)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.topMiddlePictureBox, 1, 0)
        Me.matchingGridTableLayoutPanel.Controls.Add(Me.topLeftPictureBox, 0, 0)
        Me.matchingGridTableLayoutPanel.Location = New System.Drawing.Point(12, 12)
        Me.matchingGridTableLayoutPanel.Name = "matchingGridTableLayoutPanel"
        Me.matchingGridTableLayoutPanel.RowCount = 3
        Me.matchingGridTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchingGridTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchingGridTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.matchingGridTableLayoutPanel.Size = New System.Drawing.Size(383, 342)
        Me.matchingGridTableLayoutPanel.TabIndex = 0
        '
        'bottomRightPictureBox
        '
        Me.bottomRightPictureBox.Location = New System.Drawing.Point(258, 232)
        Me.bottomRightPictureBox.Name = "bottomRightPictureBox"
        Me.bottomRightPictureBox.Size = New System.Drawing.Size(119, 104)
        Me.bottomRightPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bottomRightPictureBox.TabIndex = 8
        Me.bottomRightPictureBox.TabStop = False
        '
        'bottomMiddlePictureBox
        '
        Me.bottomMiddlePictureBox.Location = New System.Drawing.Point(132, 232)
        Me.bottomMiddlePictureBox.Name = "bottomMiddlePictureBox"
        Me.bottomMiddlePictureBox.Size = New System.Drawing.Size(117, 104)
        Me.bottomMiddlePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bottomMiddlePictureBox.TabIndex = 7
        Me.bottomMiddlePictureBox.TabStop = False
        '
        'bottomLeftPictureBox
        '
        Me.bottomLeftPictureBox.Location = New System.Drawing.Point(6, 232)
        Me.bottomLeftPictureBox.Name = "bottomLeftPictureBox"
        Me.bottomLeftPictureBox.Size = New System.Drawing.Size(117, 104)
        Me.bottomLeftPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bottomLeftPictureBox.TabIndex = 6
        Me.bottomLeftPictureBox.TabStop = False
        '
        'middleRightPictureBox
        '
        Me.middleRightPictureBox.Location = New System.Drawing.Point(258, 119)
        Me.middleRightPictureBox.Name = "middleRightPictureBox"
        Me.middleRightPictureBox.Size = New System.Drawing.Size(119, 104)
        Me.middleRightPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.middleRightPictureBox.TabIndex = 5
        Me.middleRightPictureBox.TabStop = False
        '
        'middleMiddlePictureBox
        '
        Me.middleMiddlePictureBox.Location = New System.Drawing.Point(132, 119)
        Me.middleMiddlePictureBox.Name = "middleMiddlePictureBox"
        Me.middleMiddlePictureBox.Size = New System.Drawing.Size(117, 104)
        Me.middleMiddlePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.middleMiddlePictureBox.TabIndex = 4
        Me.middleMiddlePictureBox.TabStop = False
        '
        'middleLeftPictureBox
        '
        Me.middleLeftPictureBox.Location = New System.Drawing.Point(6, 119)
        Me.middleLeftPictureBox.Name = "middleLeftPictureBox"
        Me.middleLeftPictureBox.Size = New System.Drawing.Size(117, 104)
        Me.middleLeftPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.middleLeftPictureBox.TabIndex = 3
        Me.middleLeftPictureBox.TabStop = False
        '
        'topRightPictureBox
        '
        Me.topRightPictureBox.Location = New System.Drawing.Point(258, 6)
        Me.topRightPictureBox.Name = "topRightPictureBox"
        Me.topRightPictureBox.Size = New System.Drawing.Size(119, 104)
        Me.topRightPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.topRightPictureBox.TabIndex = 2
        Me.topRightPictureBox.TabStop = False
        '
        'topMiddlePictureBox
        '
        Me.topMiddlePictureBox.Location = New System.Drawing.Point(132, 6)
        Me.topMiddlePictureBox.Name = "topMiddlePictureBox"
        Me.topMiddlePictureBox.Size = New System.Drawing.Size(117, 104)
        Me.topMiddlePictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.topMiddlePictureBox.TabIndex = 1
        Me.topMiddlePictureBox.TabStop = False
        '
        'topLeftPictureBox
        '
        Me.topLeftPictureBox.Location = New System.Drawing.Point(6, 6)
        Me.topLeftPictureBox.Name = "topLeftPictureBox"
        Me.topLeftPictureBox.Size = New System.Drawing.Size(117, 104)
        Me.topLeftPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.topLeftPictureBox.TabIndex = 0
        Me.topLeftPictureBox.TabStop = False
        '
        'startNewGameButton
        '
        Me.startNewGameButton.Location = New System.Drawing.Point(423, 244)
        Me.startNewGameButton.Name = "startNewGameButton"
        Me.startNewGameButton.Size = New System.Drawing.Size(201, 43)
        Me.startNewGameButton.TabIndex = 1
        Me.startNewGameButton.Text = "Start New Game"
        Me.startNewGameButton.UseVisualStyleBackColor = True
        '
        'revealPicturesButton
        '
        Me.revealPicturesButton.Enabled = False
        Me.revealPicturesButton.Location = New System.Drawing.Point(423, 301)
        Me.revealPicturesButton.Name = "revealPicturesButton"
        Me.revealPicturesButton.Size = New System.Drawing.Size(201, 47)
        Me.revealPicturesButton.TabIndex = 3
        Me.revealPicturesButton.Text = "I quit! Show me the hiiden pictures!"
        Me.revealPicturesButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.totalPointsLabel)
        Me.GroupBox1.Controls.Add(Me.wrongGuessesLabel)
        Me.GroupBox1.Controls.Add(Me.matchesLabel)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(422, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(201, 110)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Game Statistics"
        '
        'totalPointsLabel
        '
        Me.totalPointsLabel.AutoSize = True
        Me.totalPointsLabel.ForeColor = System.Drawing.Color.Blue
        Me.totalPointsLabel.Location = New System.Drawing.Point(154, 79)
        Me.totalPointsLabel.Name = "totalPointsLabel"
        Me.totalPointsLabel.Size = New System.Drawing.Size(0, 17)
        Me.totalPointsLabel.TabIndex = 11
        '
        'wrongGuessesLabel
        '
        Me.wrongGuessesLabel.AutoSize = True
        Me.wrongGuessesLabel.ForeColor = System.Drawing.Color.Red
        Me.wrongGuessesLabel.Location = New System.Drawing.Point(154, 52)
        Me.wrongGuessesLabel.Name = "wrongGuessesLabel"
        Me.wrongGuessesLabel.Size = New System.Drawing.Size(0, 17)
        Me.wrongGuessesLabel.TabIndex = 10
        '
        'matchesLabel
        '
        Me.matchesLabel.AutoSize = True
        Me.matchesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.matchesLabel.Location = New System.Drawing.Point(154, 26)
        Me.matchesLabel.Name = "matchesLabel"
        Me.matchesLabel.Size = New System.Drawing.Size(0, 17)
        Me.matchesLabel.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Total Points:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Incorrect Guesses:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Number of Matches:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.difficultRadioButton)
        Me.GroupBox2.Controls.Add(Me.mediumRadioButton)
        Me.GroupBox2.Controls.Add(Me.easyRadioButton)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(422, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(201, 110)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Difficulty"
        '
        'difficultRadioButton
        '
        Me.difficultRadioButton.AutoSize = True
        Me.difficultRadioButton.Location = New System.Drawing.Point(16, 76)
        Me.difficultRadioButton.Name = "difficultRadioButton"
        Me.difficultRadioButton.Size = New System.Drawing.Size(72, 21)
        Me.difficultRadioButton.TabIndex = 2
        Me.difficultRadioButton.Text = "Difficult"
        Me.difficultRadioButton.UseVisualStyleBackColor = True
        '
        'mediumRadioButton
        '
        Me.mediumRadioButton.AutoSize = True
        Me.mediumRadioButton.Checked = True
        Me.mediumRadioButton.Location = New System.Drawing.Point(16, 49)
        Me.mediumRadioButton.Name = "mediumRadioButton"
        Me.mediumRadioButton.Size = New System.Drawing.Size(75, 21)
        Me.mediumRadioButton.TabIndex = 1
        Me.mediumRadioButton.TabStop = True
        Me.mediumRadioButton.Text = "Medium"
        Me.mediumRadioButton.UseVisualStyleBackColor = True
        '
        'easyRadioButton
        '
        Me.easyRadioButton.AutoSize = True
        Me.easyRadioButton.Location = New System.Drawing.Point(16, 22)
        Me.easyRadioButton.Name = "easyRadioButton"
        Me.easyRadioButton.Size = New System.Drawing.Size(57, 21)
        Me.easyRadioButton.TabIndex = 0
        Me.easyRadioButton.Text = "Easy"
        Me.easyRadioButton.UseVisualStyleBackColor = True
        '
        'hidePicturesAgainTimer
        '
        Me.hidePicturesAgainTimer.Interval = 3000
        '
        'MatchingGameForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 368)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.revealPicturesButton)
        Me.Controls.Add(Me.startNewGameButton)
        Me.Controls.Add(Me.matchingGridTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MatchingGameForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Match-A-Face-O-Rama"
        Me.matchingGridTableLayoutPanel.ResumeLayout(False)
        CType(Me.bottomRightPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bottomMiddlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bottomLeftPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.middleRightPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.middleMiddlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.middleLeftPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topRightPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topMiddlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topLeftPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents matchingGridTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bottomRightPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents bottomMiddlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents bottomLeftPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents middleRightPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents middleMiddlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents middleLeftPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents topRightPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents topMiddlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents topLeftPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents startNewGameButton As System.Windows.Forms.Button
    Friend WithEvents revealPicturesButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents totalPointsLabel As System.Windows.Forms.Label
    Friend WithEvents wrongGuessesLabel As System.Windows.Forms.Label
    Friend WithEvents matchesLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents difficultRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents mediumRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents easyRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents hidePicturesAgainTimer As System.Windows.Forms.Timer

End Class
