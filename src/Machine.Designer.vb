<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Machine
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Machine))
        Me.TestButton = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Slot3 = New System.Windows.Forms.PictureBox
        Me.Slot1 = New System.Windows.Forms.PictureBox
        Me.Slot2 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Borrow20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowABigWinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowAllStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutSlotMachineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblSoundOff = New System.Windows.Forms.Label
        Me.lblSoundOn = New System.Windows.Forms.Label
        Me.pctSound = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblOdds3 = New System.Windows.Forms.Label
        Me.lblOdds5 = New System.Windows.Forms.Label
        Me.lblOdds1 = New System.Windows.Forms.Label
        Me.lblOdds4 = New System.Windows.Forms.Label
        Me.lblOdds2 = New System.Windows.Forms.Label
        Me.pctDifficulty = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.pctStyle = New System.Windows.Forms.PictureBox
        Me.lblStyleUSA = New System.Windows.Forms.Label
        Me.lblStyleBeach = New System.Windows.Forms.Label
        Me.lblWon = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblBet = New System.Windows.Forms.Label
        Me.TheEye = New System.Windows.Forms.Label
        Me.PanelCoinDrop = New System.Windows.Forms.Panel
        Me.PanelCoinPickup = New System.Windows.Forms.Panel
        Me.pctLock = New System.Windows.Forms.PictureBox
        Me.pctWinTropical2 = New System.Windows.Forms.PictureBox
        Me.pctChart = New System.Windows.Forms.PictureBox
        Me.pctWinStrobe1 = New System.Windows.Forms.PictureBox
        Me.pctWinStrobe2 = New System.Windows.Forms.PictureBox
        Me.pctWinUSA3 = New System.Windows.Forms.PictureBox
        Me.pctWinUSA2 = New System.Windows.Forms.PictureBox
        Me.pctWinLine = New System.Windows.Forms.PictureBox
        Me.pctWinUSA1 = New System.Windows.Forms.PictureBox
        Me.pctWinTropical = New System.Windows.Forms.PictureBox
        Me.pctCoin = New System.Windows.Forms.PictureBox
        Me.pctWinLight = New System.Windows.Forms.PictureBox
        Me.pctWinSign = New System.Windows.Forms.PictureBox
        Me.pctNoCoins = New System.Windows.Forms.PictureBox
        Me.pctArm = New System.Windows.Forms.PictureBox
        Me.pctFrame = New System.Windows.Forms.PictureBox
        Me.ResetPreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Panel1.SuspendLayout()
        CType(Me.Slot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Slot2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pctSound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pctDifficulty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.pctStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinTropical2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinStrobe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinStrobe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinUSA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinUSA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinUSA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinTropical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCoin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinSign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctNoCoins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctArm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TestButton
        '
        Me.TestButton.Location = New System.Drawing.Point(420, 27)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(45, 23)
        Me.TestButton.TabIndex = 8
        Me.TestButton.Text = "Test"
        Me.TestButton.UseVisualStyleBackColor = True
        Me.TestButton.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Slot3)
        Me.Panel1.Controls.Add(Me.Slot1)
        Me.Panel1.Controls.Add(Me.Slot2)
        Me.Panel1.Location = New System.Drawing.Point(92, 168)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 80)
        Me.Panel1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(145, -4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 85)
        Me.Panel3.TabIndex = 36
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(72, -2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 85)
        Me.Panel2.TabIndex = 35
        '
        'Slot3
        '
        Me.Slot3.Image = My.Resources.Tropical03
        Me.Slot3.Location = New System.Drawing.Point(150, 8)
        Me.Slot3.Name = "Slot3"
        Me.Slot3.Size = New System.Drawing.Size(64, 64)
        Me.Slot3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Slot3.TabIndex = 3
        Me.Slot3.TabStop = False
        '
        'Slot1
        '
        Me.Slot1.Image = My.Resources.Tropical01
        Me.Slot1.Location = New System.Drawing.Point(4, 8)
        Me.Slot1.Name = "Slot1"
        Me.Slot1.Size = New System.Drawing.Size(64, 64)
        Me.Slot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Slot1.TabIndex = 1
        Me.Slot1.TabStop = False
        '
        'Slot2
        '
        Me.Slot2.Image = CType(resources.GetObject("Slot2.Image"), System.Drawing.Image)
        Me.Slot2.Location = New System.Drawing.Point(77, 8)
        Me.Slot2.Name = "Slot2"
        Me.Slot2.Size = New System.Drawing.Size(64, 64)
        Me.Slot2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Slot2.TabIndex = 2
        Me.Slot2.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(788, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "File"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowOptionsToolStripMenuItem, Me.HideOptionsToolStripMenuItem, Me.ToolStripSeparator1, Me.Borrow20ToolStripMenuItem, Me.ToolStripSeparator2, Me.ShowABigWinToolStripMenuItem, Me.ShowAllStatisticsToolStripMenuItem, Me.ToolStripSeparator3, Me.ResetPreferencesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'ShowOptionsToolStripMenuItem
        '
        Me.ShowOptionsToolStripMenuItem.Name = "ShowOptionsToolStripMenuItem"
        Me.ShowOptionsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ShowOptionsToolStripMenuItem.Text = "&Show Options"
        '
        'HideOptionsToolStripMenuItem
        '
        Me.HideOptionsToolStripMenuItem.Name = "HideOptionsToolStripMenuItem"
        Me.HideOptionsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.HideOptionsToolStripMenuItem.Text = "&Hide Options"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(171, 6)
        '
        'Borrow20ToolStripMenuItem
        '
        Me.Borrow20ToolStripMenuItem.Name = "Borrow20ToolStripMenuItem"
        Me.Borrow20ToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.Borrow20ToolStripMenuItem.Text = "&Borrow $20"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'ShowABigWinToolStripMenuItem
        '
        Me.ShowABigWinToolStripMenuItem.Name = "ShowABigWinToolStripMenuItem"
        Me.ShowABigWinToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ShowABigWinToolStripMenuItem.Text = "Show a jackpot"
        '
        'ShowAllStatisticsToolStripMenuItem
        '
        Me.ShowAllStatisticsToolStripMenuItem.Name = "ShowAllStatisticsToolStripMenuItem"
        Me.ShowAllStatisticsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ShowAllStatisticsToolStripMenuItem.Text = "Show st&atistics"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutSlotMachineToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutSlotMachineToolStripMenuItem
        '
        Me.AboutSlotMachineToolStripMenuItem.Name = "AboutSlotMachineToolStripMenuItem"
        Me.AboutSlotMachineToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.AboutSlotMachineToolStripMenuItem.Text = "&About Slot Machine"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSoundOff)
        Me.GroupBox1.Controls.Add(Me.lblSoundOn)
        Me.GroupBox1.Controls.Add(Me.pctSound)
        Me.GroupBox1.Location = New System.Drawing.Point(472, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(96, 96)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sound"
        '
        'lblSoundOff
        '
        Me.lblSoundOff.AutoSize = True
        Me.lblSoundOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoundOff.Location = New System.Drawing.Point(64, 20)
        Me.lblSoundOff.Name = "lblSoundOff"
        Me.lblSoundOff.Size = New System.Drawing.Size(25, 15)
        Me.lblSoundOff.TabIndex = 1
        Me.lblSoundOff.Text = "Off"
        '
        'lblSoundOn
        '
        Me.lblSoundOn.AutoSize = True
        Me.lblSoundOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoundOn.Location = New System.Drawing.Point(8, 20)
        Me.lblSoundOn.Name = "lblSoundOn"
        Me.lblSoundOn.Size = New System.Drawing.Size(25, 15)
        Me.lblSoundOn.TabIndex = 0
        Me.lblSoundOn.Text = "On"
        '
        'pctSound
        '
        Me.pctSound.Image = My.Resources.KnobLeft45
        Me.pctSound.Location = New System.Drawing.Point(24, 35)
        Me.pctSound.Name = "pctSound"
        Me.pctSound.Size = New System.Drawing.Size(50, 50)
        Me.pctSound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctSound.TabIndex = 2
        Me.pctSound.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblOdds3)
        Me.GroupBox2.Controls.Add(Me.lblOdds5)
        Me.GroupBox2.Controls.Add(Me.lblOdds1)
        Me.GroupBox2.Controls.Add(Me.lblOdds4)
        Me.GroupBox2.Controls.Add(Me.lblOdds2)
        Me.GroupBox2.Controls.Add(Me.pctDifficulty)
        Me.GroupBox2.Location = New System.Drawing.Point(576, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(96, 96)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Odds"
        '
        'lblOdds3
        '
        Me.lblOdds3.AutoSize = True
        Me.lblOdds3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOdds3.Location = New System.Drawing.Point(42, 15)
        Me.lblOdds3.Name = "lblOdds3"
        Me.lblOdds3.Size = New System.Drawing.Size(15, 15)
        Me.lblOdds3.TabIndex = 6
        Me.lblOdds3.Text = "3"
        '
        'lblOdds5
        '
        Me.lblOdds5.AutoSize = True
        Me.lblOdds5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOdds5.Location = New System.Drawing.Point(78, 50)
        Me.lblOdds5.Name = "lblOdds5"
        Me.lblOdds5.Size = New System.Drawing.Size(15, 15)
        Me.lblOdds5.TabIndex = 5
        Me.lblOdds5.Text = "5"
        Me.lblOdds5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOdds1
        '
        Me.lblOdds1.AutoSize = True
        Me.lblOdds1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOdds1.Location = New System.Drawing.Point(7, 50)
        Me.lblOdds1.Name = "lblOdds1"
        Me.lblOdds1.Size = New System.Drawing.Size(15, 15)
        Me.lblOdds1.TabIndex = 4
        Me.lblOdds1.Text = "1"
        Me.lblOdds1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOdds4
        '
        Me.lblOdds4.AutoSize = True
        Me.lblOdds4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOdds4.Location = New System.Drawing.Point(70, 24)
        Me.lblOdds4.Name = "lblOdds4"
        Me.lblOdds4.Size = New System.Drawing.Size(15, 15)
        Me.lblOdds4.TabIndex = 2
        Me.lblOdds4.Text = "4"
        '
        'lblOdds2
        '
        Me.lblOdds2.AutoSize = True
        Me.lblOdds2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOdds2.Location = New System.Drawing.Point(15, 24)
        Me.lblOdds2.Name = "lblOdds2"
        Me.lblOdds2.Size = New System.Drawing.Size(15, 15)
        Me.lblOdds2.TabIndex = 0
        Me.lblOdds2.Text = "2"
        '
        'pctDifficulty
        '
        Me.pctDifficulty.Image = My.Resources.KnobRight45
        Me.pctDifficulty.Location = New System.Drawing.Point(24, 35)
        Me.pctDifficulty.Name = "pctDifficulty"
        Me.pctDifficulty.Size = New System.Drawing.Size(50, 50)
        Me.pctDifficulty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctDifficulty.TabIndex = 3
        Me.pctDifficulty.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.pctStyle)
        Me.GroupBox3.Controls.Add(Me.lblStyleUSA)
        Me.GroupBox3.Controls.Add(Me.lblStyleBeach)
        Me.GroupBox3.Location = New System.Drawing.Point(680, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(96, 96)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Style"
        '
        'pctStyle
        '
        Me.pctStyle.Image = My.Resources.KnobRight45
        Me.pctStyle.Location = New System.Drawing.Point(24, 35)
        Me.pctStyle.Name = "pctStyle"
        Me.pctStyle.Size = New System.Drawing.Size(50, 50)
        Me.pctStyle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctStyle.TabIndex = 4
        Me.pctStyle.TabStop = False
        '
        'lblStyleUSA
        '
        Me.lblStyleUSA.AutoSize = True
        Me.lblStyleUSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStyleUSA.Location = New System.Drawing.Point(57, 20)
        Me.lblStyleUSA.Name = "lblStyleUSA"
        Me.lblStyleUSA.Size = New System.Drawing.Size(34, 15)
        Me.lblStyleUSA.TabIndex = 1
        Me.lblStyleUSA.Text = "USA"
        '
        'lblStyleBeach
        '
        Me.lblStyleBeach.AutoSize = True
        Me.lblStyleBeach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStyleBeach.Location = New System.Drawing.Point(2, 20)
        Me.lblStyleBeach.Name = "lblStyleBeach"
        Me.lblStyleBeach.Size = New System.Drawing.Size(47, 15)
        Me.lblStyleBeach.TabIndex = 0
        Me.lblStyleBeach.Text = "Beach"
        '
        'lblWon
        '
        Me.lblWon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWon.Font = New System.Drawing.Font("Britannic Bold", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWon.Location = New System.Drawing.Point(122, 396)
        Me.lblWon.Name = "lblWon"
        Me.lblWon.Size = New System.Drawing.Size(152, 36)
        Me.lblWon.TabIndex = 15
        Me.lblWon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblWon.Visible = False
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(0, 578)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(320, 27)
        Me.lblTotal.TabIndex = 16
        Me.lblTotal.Text = "Total: $0"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBet
        '
        Me.lblBet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBet.Location = New System.Drawing.Point(312, 578)
        Me.lblBet.Name = "lblBet"
        Me.lblBet.Size = New System.Drawing.Size(104, 27)
        Me.lblBet.TabIndex = 14
        Me.lblBet.Text = "Bet: $0"
        Me.lblBet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TheEye
        '
        Me.TheEye.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TheEye.Location = New System.Drawing.Point(472, 576)
        Me.TheEye.Name = "TheEye"
        Me.TheEye.Size = New System.Drawing.Size(240, 27)
        Me.TheEye.TabIndex = 22
        Me.TheEye.Text = "          "
        Me.TheEye.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TheEye.Visible = False
        '
        'PanelCoinDrop
        '
        Me.PanelCoinDrop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCoinDrop.Location = New System.Drawing.Point(160, 328)
        Me.PanelCoinDrop.Name = "PanelCoinDrop"
        Me.PanelCoinDrop.Size = New System.Drawing.Size(82, 60)
        Me.PanelCoinDrop.TabIndex = 33
        Me.PanelCoinDrop.Visible = False
        '
        'PanelCoinPickup
        '
        Me.PanelCoinPickup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCoinPickup.Location = New System.Drawing.Point(125, 488)
        Me.PanelCoinPickup.Name = "PanelCoinPickup"
        Me.PanelCoinPickup.Size = New System.Drawing.Size(184, 56)
        Me.PanelCoinPickup.TabIndex = 34
        Me.PanelCoinPickup.Visible = False
        '
        'pctLock
        '
        Me.pctLock.Image = My.Resources.LockOpen
        Me.pctLock.Location = New System.Drawing.Point(317, 576)
        Me.pctLock.Name = "pctLock"
        Me.pctLock.Size = New System.Drawing.Size(25, 25)
        Me.pctLock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctLock.TabIndex = 36
        Me.pctLock.TabStop = False
        '
        'pctWinTropical2
        '
        Me.pctWinTropical2.BackColor = System.Drawing.Color.Transparent
        Me.pctWinTropical2.Image = My.Resources.WinTropical2
        Me.pctWinTropical2.Location = New System.Drawing.Point(180, 226)
        Me.pctWinTropical2.Name = "pctWinTropical2"
        Me.pctWinTropical2.Size = New System.Drawing.Size(70, 70)
        Me.pctWinTropical2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctWinTropical2.TabIndex = 35
        Me.pctWinTropical2.TabStop = False
        Me.pctWinTropical2.Visible = False
        '
        'pctChart
        '
        Me.pctChart.Image = CType(resources.GetObject("pctChart.Image"), System.Drawing.Image)
        Me.pctChart.Location = New System.Drawing.Point(472, 144)
        Me.pctChart.Name = "pctChart"
        Me.pctChart.Size = New System.Drawing.Size(304, 428)
        Me.pctChart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctChart.TabIndex = 32
        Me.pctChart.TabStop = False
        '
        'pctWinStrobe1
        '
        Me.pctWinStrobe1.BackColor = System.Drawing.Color.Transparent
        Me.pctWinStrobe1.Image = My.Resources.WinPulse
        Me.pctWinStrobe1.Location = New System.Drawing.Point(8, 10)
        Me.pctWinStrobe1.Name = "pctWinStrobe1"
        Me.pctWinStrobe1.Size = New System.Drawing.Size(70, 70)
        Me.pctWinStrobe1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctWinStrobe1.TabIndex = 31
        Me.pctWinStrobe1.TabStop = False
        Me.pctWinStrobe1.Visible = False
        '
        'pctWinStrobe2
        '
        Me.pctWinStrobe2.BackColor = System.Drawing.Color.Transparent
        Me.pctWinStrobe2.Image = My.Resources.WinPulse
        Me.pctWinStrobe2.Location = New System.Drawing.Point(328, 9)
        Me.pctWinStrobe2.Name = "pctWinStrobe2"
        Me.pctWinStrobe2.Size = New System.Drawing.Size(70, 70)
        Me.pctWinStrobe2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctWinStrobe2.TabIndex = 30
        Me.pctWinStrobe2.TabStop = False
        Me.pctWinStrobe2.Visible = False
        '
        'pctWinUSA3
        '
        Me.pctWinUSA3.BackColor = System.Drawing.Color.Transparent
        Me.pctWinUSA3.Image = My.Resources.WinFireworks
        Me.pctWinUSA3.Location = New System.Drawing.Point(264, 224)
        Me.pctWinUSA3.Name = "pctWinUSA3"
        Me.pctWinUSA3.Size = New System.Drawing.Size(100, 125)
        Me.pctWinUSA3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctWinUSA3.TabIndex = 29
        Me.pctWinUSA3.TabStop = False
        Me.pctWinUSA3.Visible = False
        '
        'pctWinUSA2
        '
        Me.pctWinUSA2.BackColor = System.Drawing.Color.Transparent
        Me.pctWinUSA2.Image = My.Resources.WinFireworks2
        Me.pctWinUSA2.Location = New System.Drawing.Point(152, 224)
        Me.pctWinUSA2.Name = "pctWinUSA2"
        Me.pctWinUSA2.Size = New System.Drawing.Size(100, 125)
        Me.pctWinUSA2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctWinUSA2.TabIndex = 28
        Me.pctWinUSA2.TabStop = False
        Me.pctWinUSA2.Visible = False
        '
        'pctWinLine
        '
        Me.pctWinLine.BackColor = System.Drawing.Color.Transparent
        Me.pctWinLine.Image = My.Resources.WinLine
        Me.pctWinLine.Location = New System.Drawing.Point(3, 429)
        Me.pctWinLine.Name = "pctWinLine"
        Me.pctWinLine.Size = New System.Drawing.Size(408, 16)
        Me.pctWinLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctWinLine.TabIndex = 27
        Me.pctWinLine.TabStop = False
        Me.pctWinLine.Visible = False
        '
        'pctWinUSA1
        '
        Me.pctWinUSA1.BackColor = System.Drawing.Color.Transparent
        Me.pctWinUSA1.Image = My.Resources.WinFireworks
        Me.pctWinUSA1.Location = New System.Drawing.Point(40, 224)
        Me.pctWinUSA1.Name = "pctWinUSA1"
        Me.pctWinUSA1.Size = New System.Drawing.Size(100, 125)
        Me.pctWinUSA1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctWinUSA1.TabIndex = 26
        Me.pctWinUSA1.TabStop = False
        Me.pctWinUSA1.Visible = False
        '
        'pctWinTropical
        '
        Me.pctWinTropical.BackColor = System.Drawing.Color.Transparent
        Me.pctWinTropical.Image = My.Resources.WinTropical
        Me.pctWinTropical.Location = New System.Drawing.Point(240, 224)
        Me.pctWinTropical.Name = "pctWinTropical"
        Me.pctWinTropical.Size = New System.Drawing.Size(146, 120)
        Me.pctWinTropical.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctWinTropical.TabIndex = 23
        Me.pctWinTropical.TabStop = False
        Me.pctWinTropical.Visible = False
        '
        'pctCoin
        '
        Me.pctCoin.BackColor = System.Drawing.Color.Transparent
        Me.pctCoin.Image = My.Resources.GoldCoin
        Me.pctCoin.Location = New System.Drawing.Point(408, 472)
        Me.pctCoin.Margin = New System.Windows.Forms.Padding(0)
        Me.pctCoin.Name = "pctCoin"
        Me.pctCoin.Size = New System.Drawing.Size(65, 65)
        Me.pctCoin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctCoin.TabIndex = 4
        Me.pctCoin.TabStop = False
        Me.pctCoin.Visible = False
        '
        'pctWinLight
        '
        Me.pctWinLight.BackColor = System.Drawing.Color.Transparent
        Me.pctWinLight.Image = CType(resources.GetObject("pctWinLight.Image"), System.Drawing.Image)
        Me.pctWinLight.Location = New System.Drawing.Point(168, 8)
        Me.pctWinLight.Name = "pctWinLight"
        Me.pctWinLight.Size = New System.Drawing.Size(72, 72)
        Me.pctWinLight.TabIndex = 20
        Me.pctWinLight.TabStop = False
        Me.pctWinLight.Visible = False
        '
        'pctWinSign
        '
        Me.pctWinSign.Image = My.Resources.WinSign
        Me.pctWinSign.Location = New System.Drawing.Point(104, 385)
        Me.pctWinSign.Name = "pctWinSign"
        Me.pctWinSign.Size = New System.Drawing.Size(192, 50)
        Me.pctWinSign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctWinSign.TabIndex = 19
        Me.pctWinSign.TabStop = False
        Me.pctWinSign.Visible = False
        '
        'pctNoCoins
        '
        Me.pctNoCoins.BackColor = System.Drawing.Color.Transparent
        Me.pctNoCoins.Image = My.Resources.FrameNoCoins
        Me.pctNoCoins.Location = New System.Drawing.Point(0, 456)
        Me.pctNoCoins.Name = "pctNoCoins"
        Me.pctNoCoins.Size = New System.Drawing.Size(413, 96)
        Me.pctNoCoins.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctNoCoins.TabIndex = 18
        Me.pctNoCoins.TabStop = False
        '
        'pctArm
        '
        Me.pctArm.Image = CType(resources.GetObject("pctArm.Image"), System.Drawing.Image)
        Me.pctArm.Location = New System.Drawing.Point(410, 263)
        Me.pctArm.Name = "pctArm"
        Me.pctArm.Size = New System.Drawing.Size(49, 176)
        Me.pctArm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctArm.TabIndex = 1
        Me.pctArm.TabStop = False
        '
        'pctFrame
        '
        Me.pctFrame.Image = CType(resources.GetObject("pctFrame.Image"), System.Drawing.Image)
        Me.pctFrame.Location = New System.Drawing.Point(0, 24)
        Me.pctFrame.Name = "pctFrame"
        Me.pctFrame.Size = New System.Drawing.Size(414, 552)
        Me.pctFrame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctFrame.TabIndex = 0
        Me.pctFrame.TabStop = False
        '
        'ResetPreferencesToolStripMenuItem
        '
        Me.ResetPreferencesToolStripMenuItem.Name = "ResetPreferencesToolStripMenuItem"
        Me.ResetPreferencesToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ResetPreferencesToolStripMenuItem.Text = "&Reset to factory settings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(171, 6)
        '
        'Machine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(788, 606)
        Me.Controls.Add(Me.pctLock)
        Me.Controls.Add(Me.pctWinTropical2)
        Me.Controls.Add(Me.lblWon)
        Me.Controls.Add(Me.PanelCoinPickup)
        Me.Controls.Add(Me.PanelCoinDrop)
        Me.Controls.Add(Me.pctChart)
        Me.Controls.Add(Me.pctWinStrobe1)
        Me.Controls.Add(Me.pctWinStrobe2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.pctWinUSA3)
        Me.Controls.Add(Me.pctWinUSA2)
        Me.Controls.Add(Me.pctWinLine)
        Me.Controls.Add(Me.pctWinUSA1)
        Me.Controls.Add(Me.pctWinTropical)
        Me.Controls.Add(Me.pctCoin)
        Me.Controls.Add(Me.pctWinLight)
        Me.Controls.Add(Me.pctWinSign)
        Me.Controls.Add(Me.pctNoCoins)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblBet)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TestButton)
        Me.Controls.Add(Me.pctArm)
        Me.Controls.Add(Me.pctFrame)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TheEye)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Machine"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slot Machine"
        Me.Panel1.ResumeLayout(False)
        CType(Me.Slot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Slot2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pctSound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pctDifficulty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.pctStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinTropical2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinStrobe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinStrobe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinUSA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinUSA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinUSA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinTropical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCoin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinSign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctNoCoins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctArm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pctFrame As System.Windows.Forms.PictureBox
    Friend WithEvents pctArm As System.Windows.Forms.PictureBox
    Friend WithEvents Slot1 As System.Windows.Forms.PictureBox
    Friend WithEvents Slot3 As System.Windows.Forms.PictureBox
    Friend WithEvents Slot2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctCoin As System.Windows.Forms.PictureBox
    Friend WithEvents TestButton As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutSlotMachineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSoundOff As System.Windows.Forms.Label
    Friend WithEvents lblSoundOn As System.Windows.Forms.Label
    Friend WithEvents pctSound As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblOdds4 As System.Windows.Forms.Label
    Friend WithEvents lblOdds2 As System.Windows.Forms.Label
    Friend WithEvents pctDifficulty As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pctStyle As System.Windows.Forms.PictureBox
    Friend WithEvents lblStyleUSA As System.Windows.Forms.Label
    Friend WithEvents lblStyleBeach As System.Windows.Forms.Label
    Friend WithEvents Borrow20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblBet As System.Windows.Forms.Label
    Friend WithEvents lblWon As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents pctNoCoins As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinSign As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinLight As System.Windows.Forms.PictureBox
    Friend WithEvents TheEye As System.Windows.Forms.Label
    Friend WithEvents pctWinTropical As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinUSA1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinLine As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinUSA2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinUSA3 As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinStrobe2 As System.Windows.Forms.PictureBox
    Friend WithEvents pctWinStrobe1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctChart As System.Windows.Forms.PictureBox
    Friend WithEvents PanelCoinDrop As System.Windows.Forms.Panel
    Friend WithEvents PanelCoinPickup As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pctWinTropical2 As System.Windows.Forms.PictureBox
    Friend WithEvents ShowABigWinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAllStatisticsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblOdds5 As System.Windows.Forms.Label
    Friend WithEvents lblOdds1 As System.Windows.Forms.Label
    Friend WithEvents lblOdds3 As System.Windows.Forms.Label
    Friend WithEvents pctLock As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetPreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
