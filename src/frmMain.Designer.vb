<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AxAgent1 As AxAgentObjects.AxAgent
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdWav As System.Windows.Forms.Button
    Friend WithEvents btnSpellCheck As System.Windows.Forms.Button
    Friend WithEvents btnGrammarCheck As System.Windows.Forms.Button
    Friend WithEvents cmdTxt As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents radBold As System.Windows.Forms.RadioButton
    Friend WithEvents radReg As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents trkSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdColor As System.Windows.Forms.Button
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trkVolume As System.Windows.Forms.TrackBar
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmdPause As System.Windows.Forms.Button
    Friend WithEvents btnSpeek As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents cmdResume As System.Windows.Forms.Button
    Friend WithEvents lnkBuyMe As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents cboVoxOptions As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdResume = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdStop = New System.Windows.Forms.Button
        Me.cmdPause = New System.Windows.Forms.Button
        Me.btnSpeek = New System.Windows.Forms.Button
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.lnkSupport = New System.Windows.Forms.LinkLabel
        Me.radBold = New System.Windows.Forms.RadioButton
        Me.radReg = New System.Windows.Forms.RadioButton
        Me.cmbFont = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdColor = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdTxt = New System.Windows.Forms.Button
        Me.btnGrammarCheck = New System.Windows.Forms.Button
        Me.btnSpellCheck = New System.Windows.Forms.Button
        Me.cmdWav = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.trkVolume = New System.Windows.Forms.TrackBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.trkSpeed = New System.Windows.Forms.TrackBar
        Me.cboVoxOptions = New System.Windows.Forms.ComboBox
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog
        Me.AxAgent1 = New AxAgentObjects.AxAgent
        Me.lnkBuyMe = New System.Windows.Forms.LinkLabel
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.trkVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxAgent1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(0, 22)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(829, 612)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.txt1)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(821, 586)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Control Center"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox1.Controls.Add(Me.cmdResume)
        Me.GroupBox1.Controls.Add(Me.cmdStop)
        Me.GroupBox1.Controls.Add(Me.cmdPause)
        Me.GroupBox1.Controls.Add(Me.btnSpeek)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(226, 411)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(87, 168)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Read"
        '
        'cmdResume
        '
        Me.cmdResume.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdResume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResume.ImageIndex = 5
        Me.cmdResume.ImageList = Me.ImageList1
        Me.cmdResume.Location = New System.Drawing.Point(17, 96)
        Me.cmdResume.Name = "cmdResume"
        Me.cmdResume.Size = New System.Drawing.Size(49, 25)
        Me.cmdResume.TabIndex = 8
        Me.cmdResume.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Silver
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStop.ImageIndex = 3
        Me.cmdStop.ImageList = Me.ImageList1
        Me.cmdStop.Location = New System.Drawing.Point(17, 132)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(49, 23)
        Me.cmdStop.TabIndex = 9
        Me.cmdStop.UseVisualStyleBackColor = False
        '
        'cmdPause
        '
        Me.cmdPause.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPause.ImageIndex = 2
        Me.cmdPause.ImageList = Me.ImageList1
        Me.cmdPause.Location = New System.Drawing.Point(17, 64)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(49, 26)
        Me.cmdPause.TabIndex = 7
        Me.cmdPause.UseVisualStyleBackColor = False
        '
        'btnSpeek
        '
        Me.btnSpeek.BackColor = System.Drawing.SystemColors.MenuBar
        Me.btnSpeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpeek.ImageIndex = 1
        Me.btnSpeek.ImageList = Me.ImageList1
        Me.btnSpeek.Location = New System.Drawing.Point(17, 28)
        Me.btnSpeek.Name = "btnSpeek"
        Me.btnSpeek.Size = New System.Drawing.Size(49, 26)
        Me.btnSpeek.TabIndex = 6
        Me.btnSpeek.UseVisualStyleBackColor = False
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(6, 17)
        Me.txt1.Multiline = True
        Me.txt1.Name = "txt1"
        Me.txt1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt1.Size = New System.Drawing.Size(807, 382)
        Me.txt1.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox6.Controls.Add(Me.lnkSupport)
        Me.GroupBox6.Controls.Add(Me.radBold)
        Me.GroupBox6.Controls.Add(Me.radReg)
        Me.GroupBox6.Controls.Add(Me.cmbFont)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(660, 411)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(153, 168)
        Me.GroupBox6.TabIndex = 29
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Text Options"
        '
        'lnkSupport
        '
        Me.lnkSupport.AutoSize = True
        Me.lnkSupport.Location = New System.Drawing.Point(19, 149)
        Me.lnkSupport.Name = "lnkSupport"
        Me.lnkSupport.Size = New System.Drawing.Size(110, 16)
        Me.lnkSupport.TabIndex = 20
        Me.lnkSupport.TabStop = True
        Me.lnkSupport.Text = "Online Support"
        '
        'radBold
        '
        Me.radBold.AutoSize = True
        Me.radBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBold.Location = New System.Drawing.Point(14, 117)
        Me.radBold.Name = "radBold"
        Me.radBold.Size = New System.Drawing.Size(92, 20)
        Me.radBold.TabIndex = 19
        Me.radBold.TabStop = True
        Me.radBold.Text = "Bold Font"
        Me.radBold.UseVisualStyleBackColor = True
        '
        'radReg
        '
        Me.radReg.AutoSize = True
        Me.radReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radReg.Location = New System.Drawing.Point(14, 77)
        Me.radReg.Name = "radReg"
        Me.radReg.Size = New System.Drawing.Size(115, 20)
        Me.radReg.TabIndex = 18
        Me.radReg.TabStop = True
        Me.radReg.Text = "Regular Font"
        Me.radReg.UseVisualStyleBackColor = True
        '
        'cmbFont
        '
        Me.cmbFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFont.FormattingEnabled = True
        Me.cmbFont.Location = New System.Drawing.Point(92, 35)
        Me.cmbFont.Name = "cmbFont"
        Me.cmbFont.Size = New System.Drawing.Size(54, 28)
        Me.cmbFont.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Font Size"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox5.Controls.Add(Me.cmdSave)
        Me.GroupBox5.Controls.Add(Me.cmdColor)
        Me.GroupBox5.Controls.Add(Me.cmdClear)
        Me.GroupBox5.Controls.Add(Me.cmdTxt)
        Me.GroupBox5.Controls.Add(Me.btnGrammarCheck)
        Me.GroupBox5.Controls.Add(Me.btnSpellCheck)
        Me.GroupBox5.Controls.Add(Me.cmdWav)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(319, 411)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(335, 168)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Options"
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(169, 96)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(157, 26)
        Me.cmdSave.TabIndex = 15
        Me.cmdSave.Text = "Save Project as a Document"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdColor
        '
        Me.cmdColor.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdColor.Location = New System.Drawing.Point(6, 131)
        Me.cmdColor.Name = "cmdColor"
        Me.cmdColor.Size = New System.Drawing.Size(320, 25)
        Me.cmdColor.TabIndex = 16
        Me.cmdColor.Text = "Change Colors"
        Me.cmdColor.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(6, 96)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(157, 25)
        Me.cmdClear.TabIndex = 12
        Me.cmdClear.Text = "Clear Text"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdTxt
        '
        Me.cmdTxt.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTxt.Location = New System.Drawing.Point(169, 28)
        Me.cmdTxt.Name = "cmdTxt"
        Me.cmdTxt.Size = New System.Drawing.Size(157, 26)
        Me.cmdTxt.TabIndex = 13
        Me.cmdTxt.Text = "Open a Text or Word file"
        Me.cmdTxt.UseVisualStyleBackColor = False
        '
        'btnGrammarCheck
        '
        Me.btnGrammarCheck.BackColor = System.Drawing.SystemColors.MenuBar
        Me.btnGrammarCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrammarCheck.Location = New System.Drawing.Point(6, 61)
        Me.btnGrammarCheck.Name = "btnGrammarCheck"
        Me.btnGrammarCheck.Size = New System.Drawing.Size(157, 26)
        Me.btnGrammarCheck.TabIndex = 11
        Me.btnGrammarCheck.Text = "Check Grammar"
        Me.btnGrammarCheck.UseVisualStyleBackColor = False
        '
        'btnSpellCheck
        '
        Me.btnSpellCheck.BackColor = System.Drawing.SystemColors.MenuBar
        Me.btnSpellCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpellCheck.Location = New System.Drawing.Point(6, 28)
        Me.btnSpellCheck.Name = "btnSpellCheck"
        Me.btnSpellCheck.Size = New System.Drawing.Size(157, 26)
        Me.btnSpellCheck.TabIndex = 10
        Me.btnSpellCheck.Text = "Spell Check"
        Me.btnSpellCheck.UseVisualStyleBackColor = False
        '
        'cmdWav
        '
        Me.cmdWav.BackColor = System.Drawing.SystemColors.MenuBar
        Me.cmdWav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWav.Location = New System.Drawing.Point(169, 61)
        Me.cmdWav.Name = "cmdWav"
        Me.cmdWav.Size = New System.Drawing.Size(157, 25)
        Me.cmdWav.TabIndex = 14
        Me.cmdWav.Text = "Convert above Text To Audio"
        Me.cmdWav.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GroupBox3.Controls.Add(Me.trkVolume)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.trkSpeed)
        Me.GroupBox3.Controls.Add(Me.cboVoxOptions)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(8, 411)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 168)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Voices and Options"
        '
        'trkVolume
        '
        Me.trkVolume.Location = New System.Drawing.Point(72, 107)
        Me.trkVolume.Maximum = 100
        Me.trkVolume.Minimum = 1
        Me.trkVolume.Name = "trkVolume"
        Me.trkVolume.Size = New System.Drawing.Size(133, 45)
        Me.trkVolume.TabIndex = 4
        Me.trkVolume.Value = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Volume"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Speed"
        '
        'trkSpeed
        '
        Me.trkSpeed.Location = New System.Drawing.Point(73, 56)
        Me.trkSpeed.Minimum = 1
        Me.trkSpeed.Name = "trkSpeed"
        Me.trkSpeed.Size = New System.Drawing.Size(133, 45)
        Me.trkSpeed.TabIndex = 3
        Me.trkSpeed.Value = 1
        '
        'cboVoxOptions
        '
        Me.cboVoxOptions.FormattingEnabled = True
        Me.cboVoxOptions.Location = New System.Drawing.Point(6, 22)
        Me.cboVoxOptions.Name = "cboVoxOptions"
        Me.cboVoxOptions.Size = New System.Drawing.Size(200, 24)
        Me.cboVoxOptions.TabIndex = 2
        '
        'OpenFile
        '
        Me.OpenFile.FileName = "OpenFileDialog1"
        '
        'AxAgent1
        '
        Me.AxAgent1.Enabled = True
        Me.AxAgent1.Location = New System.Drawing.Point(971, -4)
        Me.AxAgent1.Name = "AxAgent1"
        Me.AxAgent1.OcxState = CType(resources.GetObject("AxAgent1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAgent1.Size = New System.Drawing.Size(32, 32)
        Me.AxAgent1.TabIndex = 10
        '
        'lnkBuyMe
        '
        Me.lnkBuyMe.AutoSize = True
        Me.lnkBuyMe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkBuyMe.Location = New System.Drawing.Point(244, 3)
        Me.lnkBuyMe.Name = "lnkBuyMe"
        Me.lnkBuyMe.Size = New System.Drawing.Size(364, 16)
        Me.lnkBuyMe.TabIndex = 13
        Me.lnkBuyMe.TabStop = True
        Me.lnkBuyMe.Text = "Buy Now $4.99 USD, Instant Full Version Download!!"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(829, 631)
        Me.Controls.Add(Me.lnkBuyMe)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.AxAgent1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Read to Me Text to Speech v1.1"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.trkVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxAgent1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
