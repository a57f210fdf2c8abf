<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreboard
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScoreboard))
        Me.cmsScoreboard = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewGame = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrClocks = New System.Windows.Forms.Timer(Me.components)
        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpInner = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpGoalHome = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpGoalVisitor = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorVisitor1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorVisitor2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorHome1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpPenaltyIndicatorHome2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lblGoalVisitor = New System.Windows.Forms.Label
        Me.lblPenaltyIndicatorsVisitor = New System.Windows.Forms.Label
        Me.ledtPenaltyTimeVisitor2 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeVisitor1 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeHome2 = New MD.LED.LEDTime
        Me.ledtPenaltyTimeHome1 = New MD.LED.LEDTime
        Me.picScoreboardLogo = New System.Windows.Forms.PictureBox
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label
        Me.lblGoalHome = New System.Windows.Forms.Label
        Me.lblPenaltyIndicatorsHome = New System.Windows.Forms.Label
        Me.lblTeamNameHome = New System.Windows.Forms.Label
        Me.lblCreatedBy = New System.Windows.Forms.Label
        Me.lednPeriod = New MD.LED.LEDNumber
        Me.lednScoreVisitor = New MD.LED.LEDNumber
        Me.lednScoreHome = New MD.LED.LEDNumber
        Me.ledtPeriodTime = New MD.LED.LEDTime
        Me.MyHighlight = New MD.Common.Highlight
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.lblFoulsVisitor = New System.Windows.Forms.Label
        Me.lednFoulsVisitor = New MD.LED.LEDNumber
        Me.lblFoulsHome = New System.Windows.Forms.Label
        Me.lednFoulsHome = New MD.LED.LEDNumber
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsScoreboard.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsScoreboard
        '
        Me.cmsScoreboard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptions, Me.mnuHelp, Me.mnuNewGame, Me.mnuExit})
        Me.cmsScoreboard.Name = "cmsScoreboard"
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Text = "Options"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "Help"
        '
        'mnuNewGame
        '
        Me.mnuNewGame.Name = "mnuNewGame"
        Me.mnuNewGame.Text = "New Game"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "Exit"
        '
        'tmrClocks
        '
        Me.tmrClocks.Enabled = True
        Me.tmrClocks.Interval = 100
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(15, 14)
        Me.shpOuter.Name = "shpOuter"
        Me.shpOuter.SelectionColor = System.Drawing.Color.Transparent
        Me.shpOuter.Size = New System.Drawing.Size(922, 505)
        '
        'shpInner
        '
        Me.shpInner.BorderColor = System.Drawing.Color.White
        Me.shpInner.BorderWidth = 7
        Me.shpInner.CornerRadius = 15
        Me.shpInner.Location = New System.Drawing.Point(171, 14)
        Me.shpInner.Name = "shpInner"
        Me.shpInner.SelectionColor = System.Drawing.Color.Transparent
        Me.shpInner.Size = New System.Drawing.Size(609, 158)
        '
        'shpGoalHome
        '
        Me.shpGoalHome.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGoalHome.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalHome.Location = New System.Drawing.Point(260, 507)
        Me.shpGoalHome.Name = "shpGoalHome"
        Me.shpGoalHome.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGoalHome.Size = New System.Drawing.Size(50, 25)
        Me.shpGoalHome.Visible = False
        '
        'shpGoalVisitor
        '
        Me.shpGoalVisitor.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGoalVisitor.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalVisitor.Location = New System.Drawing.Point(642, 507)
        Me.shpGoalVisitor.Name = "shpGoalVisitor"
        Me.shpGoalVisitor.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGoalVisitor.Size = New System.Drawing.Size(50, 25)
        Me.shpGoalVisitor.Visible = False
        '
        'shpPenaltyIndicatorVisitor1
        '
        Me.shpPenaltyIndicatorVisitor1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorVisitor1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor1.Location = New System.Drawing.Point(865, 265)
        Me.shpPenaltyIndicatorVisitor1.Name = "shpPenaltyIndicatorVisitor1"
        Me.shpPenaltyIndicatorVisitor1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorVisitor1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorVisitor2
        '
        Me.shpPenaltyIndicatorVisitor2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorVisitor2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor2.Location = New System.Drawing.Point(894, 265)
        Me.shpPenaltyIndicatorVisitor2.Name = "shpPenaltyIndicatorVisitor2"
        Me.shpPenaltyIndicatorVisitor2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorVisitor2.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome1
        '
        Me.shpPenaltyIndicatorHome1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorHome1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome1.Location = New System.Drawing.Point(68, 263)
        Me.shpPenaltyIndicatorHome1.Name = "shpPenaltyIndicatorHome1"
        Me.shpPenaltyIndicatorHome1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorHome1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome2
        '
        Me.shpPenaltyIndicatorHome2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorHome2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome2.Location = New System.Drawing.Point(39, 263)
        Me.shpPenaltyIndicatorHome2.Name = "shpPenaltyIndicatorHome2"
        Me.shpPenaltyIndicatorHome2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorHome2.Size = New System.Drawing.Size(20, 20)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPenaltyIndicatorHome2, Me.shpPenaltyIndicatorHome1, Me.shpPenaltyIndicatorVisitor2, Me.shpPenaltyIndicatorVisitor1, Me.shpGoalVisitor, Me.shpGoalHome, Me.shpInner, Me.shpOuter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'lblGoalVisitor
        '
        Me.lblGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblGoalVisitor.Location = New System.Drawing.Point(530, 504)
        Me.lblGoalVisitor.Name = "lblGoalVisitor"
        Me.lblGoalVisitor.Size = New System.Drawing.Size(106, 33)
        Me.lblGoalVisitor.TabIndex = 15
        Me.lblGoalVisitor.Text = "GOAL"
        Me.lblGoalVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGoalVisitor.UseMnemonic = False
        Me.lblGoalVisitor.Visible = False
        '
        'lblPenaltyIndicatorsVisitor
        '
        Me.lblPenaltyIndicatorsVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyIndicatorsVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsVisitor.Location = New System.Drawing.Point(733, 257)
        Me.lblPenaltyIndicatorsVisitor.Name = "lblPenaltyIndicatorsVisitor"
        Me.lblPenaltyIndicatorsVisitor.Size = New System.Drawing.Size(123, 34)
        Me.lblPenaltyIndicatorsVisitor.TabIndex = 18
        Me.lblPenaltyIndicatorsVisitor.Text = "Penalty"
        Me.lblPenaltyIndicatorsVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPenaltyIndicatorsVisitor.UseMnemonic = False
        '
        'ledtPenaltyTimeVisitor2
        '
        Me.ledtPenaltyTimeVisitor2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor2.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeVisitor2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeVisitor2.FontSize = 70
        Me.ledtPenaltyTimeVisitor2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor2.Location = New System.Drawing.Point(758, 397)
        Me.ledtPenaltyTimeVisitor2.Name = "ledtPenaltyTimeVisitor2"
        Me.ledtPenaltyTimeVisitor2.PaddingHoriz = 6
        Me.ledtPenaltyTimeVisitor2.PaddingSeparator = 8
        Me.ledtPenaltyTimeVisitor2.PaddingVertical = 6
        Me.ledtPenaltyTimeVisitor2.Parts = New Long() {9, 99}
        Me.ledtPenaltyTimeVisitor2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor2.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor2.Size = New System.Drawing.Size(163, 82)
        Me.ledtPenaltyTimeVisitor2.Spacing = 10
        Me.ledtPenaltyTimeVisitor2.TabIndex = 9
        Me.ledtPenaltyTimeVisitor2.Text = "9:23"
        Me.ledtPenaltyTimeVisitor2.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeVisitor1
        '
        Me.ledtPenaltyTimeVisitor1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor1.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeVisitor1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeVisitor1.FontSize = 70
        Me.ledtPenaltyTimeVisitor1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor1.Location = New System.Drawing.Point(758, 299)
        Me.ledtPenaltyTimeVisitor1.Name = "ledtPenaltyTimeVisitor1"
        Me.ledtPenaltyTimeVisitor1.PaddingHoriz = 6
        Me.ledtPenaltyTimeVisitor1.PaddingSeparator = 8
        Me.ledtPenaltyTimeVisitor1.PaddingVertical = 6
        Me.ledtPenaltyTimeVisitor1.Parts = New Long() {9, 99}
        Me.ledtPenaltyTimeVisitor1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor1.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor1.Size = New System.Drawing.Size(163, 82)
        Me.ledtPenaltyTimeVisitor1.Spacing = 10
        Me.ledtPenaltyTimeVisitor1.TabIndex = 8
        Me.ledtPenaltyTimeVisitor1.Text = "9:23"
        Me.ledtPenaltyTimeVisitor1.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeHome2
        '
        Me.ledtPenaltyTimeHome2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome2.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeHome2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeHome2.FontSize = 70
        Me.ledtPenaltyTimeHome2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeHome2.Location = New System.Drawing.Point(32, 397)
        Me.ledtPenaltyTimeHome2.Name = "ledtPenaltyTimeHome2"
        Me.ledtPenaltyTimeHome2.PaddingHoriz = 6
        Me.ledtPenaltyTimeHome2.PaddingSeparator = 8
        Me.ledtPenaltyTimeHome2.PaddingVertical = 6
        Me.ledtPenaltyTimeHome2.Parts = New Long() {9, 99}
        Me.ledtPenaltyTimeHome2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeHome2.ShowSeparators = True
        Me.ledtPenaltyTimeHome2.Size = New System.Drawing.Size(163, 82)
        Me.ledtPenaltyTimeHome2.Spacing = 10
        Me.ledtPenaltyTimeHome2.TabIndex = 7
        Me.ledtPenaltyTimeHome2.Text = "9:23"
        Me.ledtPenaltyTimeHome2.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'ledtPenaltyTimeHome1
        '
        Me.ledtPenaltyTimeHome1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome1.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeHome1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeHome1.FontSize = 70
        Me.ledtPenaltyTimeHome1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeHome1.Location = New System.Drawing.Point(32, 299)
        Me.ledtPenaltyTimeHome1.Name = "ledtPenaltyTimeHome1"
        Me.ledtPenaltyTimeHome1.PaddingHoriz = 6
        Me.ledtPenaltyTimeHome1.PaddingSeparator = 8
        Me.ledtPenaltyTimeHome1.PaddingVertical = 6
        Me.ledtPenaltyTimeHome1.Parts = New Long() {9, 99}
        Me.ledtPenaltyTimeHome1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeHome1.ShowSeparators = True
        Me.ledtPenaltyTimeHome1.Size = New System.Drawing.Size(163, 82)
        Me.ledtPenaltyTimeHome1.Spacing = 10
        Me.ledtPenaltyTimeHome1.TabIndex = 6
        Me.ledtPenaltyTimeHome1.Text = "9:23"
        Me.ledtPenaltyTimeHome1.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'picScoreboardLogo
        '
        Me.picScoreboardLogo.Location = New System.Drawing.Point(428, 176)
        Me.picScoreboardLogo.Name = "picScoreboardLogo"
        Me.picScoreboardLogo.Size = New System.Drawing.Size(96, 70)
        Me.picScoreboardLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboardLogo.TabIndex = 55
        Me.picScoreboardLogo.TabStop = False
        Me.picScoreboardLogo.Visible = False
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(408, 403)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(136, 34)
        Me.lblPeriod.TabIndex = 30
        Me.lblPeriod.Text = "PERIODg"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPeriod.UseMnemonic = False
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(791, 23)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(136, 45)
        Me.lblTeamNameVisitor.TabIndex = 8
        Me.lblTeamNameVisitor.Text = "Team g"
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameVisitor.UseMnemonic = False
        '
        'lblGoalHome
        '
        Me.lblGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblGoalHome.Location = New System.Drawing.Point(316, 504)
        Me.lblGoalHome.Name = "lblGoalHome"
        Me.lblGoalHome.Size = New System.Drawing.Size(106, 33)
        Me.lblGoalHome.TabIndex = 13
        Me.lblGoalHome.Text = "GOAL"
        Me.lblGoalHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGoalHome.UseMnemonic = False
        Me.lblGoalHome.Visible = False
        '
        'lblPenaltyIndicatorsHome
        '
        Me.lblPenaltyIndicatorsHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyIndicatorsHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsHome.Location = New System.Drawing.Point(96, 257)
        Me.lblPenaltyIndicatorsHome.Name = "lblPenaltyIndicatorsHome"
        Me.lblPenaltyIndicatorsHome.Size = New System.Drawing.Size(123, 34)
        Me.lblPenaltyIndicatorsHome.TabIndex = 16
        Me.lblPenaltyIndicatorsHome.Text = "Penalty"
        Me.lblPenaltyIndicatorsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPenaltyIndicatorsHome.UseMnemonic = False
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(24, 23)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(136, 45)
        Me.lblTeamNameHome.TabIndex = 1
        Me.lblTeamNameHome.Text = "Team g"
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameHome.UseMnemonic = False
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(366, 182)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(220, 20)
        Me.lblCreatedBy.TabIndex = 17
        Me.lblCreatedBy.Text = "www.vendor-site.example"
        Me.lblCreatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCreatedBy.UseMnemonic = False
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednPeriod.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPeriod.FontSize = 70
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(415, 317)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 5
        Me.lednPeriod.PaddingVertical = 5
        Me.lednPeriod.Size = New System.Drawing.Size(49, 80)
        Me.lednPeriod.Spacing = 10
        Me.lednPeriod.TabIndex = 5
        Me.lednPeriod.Text = "9"
        '
        'lednScoreVisitor
        '
        Me.lednScoreVisitor.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitor.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreVisitor.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednScoreVisitor.FontSize = 90
        Me.lednScoreVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreVisitor.Location = New System.Drawing.Point(794, 74)
        Me.lednScoreVisitor.MaxValue = CType(99, Long)
        Me.lednScoreVisitor.Name = "lednScoreVisitor"
        Me.lednScoreVisitor.PaddingHoriz = 7
        Me.lednScoreVisitor.PaddingVertical = 7
        Me.lednScoreVisitor.Size = New System.Drawing.Size(131, 104)
        Me.lednScoreVisitor.Spacing = 17
        Me.lednScoreVisitor.TabIndex = 2
        Me.lednScoreVisitor.Text = "88"
        '
        'lednScoreHome
        '
        Me.lednScoreHome.BackColor = System.Drawing.Color.Black
        Me.lednScoreHome.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednScoreHome.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednScoreHome.FontSize = 90
        Me.lednScoreHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreHome.Location = New System.Drawing.Point(27, 74)
        Me.lednScoreHome.MaxValue = CType(99, Long)
        Me.lednScoreHome.Name = "lednScoreHome"
        Me.lednScoreHome.PaddingHoriz = 7
        Me.lednScoreHome.PaddingVertical = 7
        Me.lednScoreHome.Size = New System.Drawing.Size(131, 104)
        Me.lednScoreHome.Spacing = 17
        Me.lednScoreHome.TabIndex = 1
        Me.lednScoreHome.Text = "88"
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.ledtPeriodTime.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPeriodTime.FontSize = 80
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(348, 26)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 8
        Me.ledtPeriodTime.PaddingSeparator = 10
        Me.ledtPeriodTime.PaddingVertical = 8
        Me.ledtPeriodTime.Parts = New Long() {99, 99}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(257, 96)
        Me.ledtPeriodTime.Spacing = 18
        Me.ledtPeriodTime.TabIndex = 0
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = MD.LED.LEDTime.TextModeEnum.Interpreted
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(192, 143)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(47, 33)
        Me.MyHighlight.TabIndex = 14
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        Me.MyHighlight.ThicknessProportion = 1.0!
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(564, 132)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(41, 25)
        Me.lblTimeout.TabIndex = 102
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.Visible = False
        '
        'lblFoulsVisitor
        '
        Me.lblFoulsVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoulsVisitor.ForeColor = System.Drawing.Color.White
        Me.lblFoulsVisitor.Location = New System.Drawing.Point(609, 182)
        Me.lblFoulsVisitor.Name = "lblFoulsVisitor"
        Me.lblFoulsVisitor.Size = New System.Drawing.Size(99, 34)
        Me.lblFoulsVisitor.TabIndex = 106
        Me.lblFoulsVisitor.Text = "Fouls"
        Me.lblFoulsVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFoulsVisitor.UseMnemonic = False
        '
        'lednFoulsVisitor
        '
        Me.lednFoulsVisitor.BackColor = System.Drawing.Color.Black
        Me.lednFoulsVisitor.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednFoulsVisitor.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednFoulsVisitor.FontSize = 60
        Me.lednFoulsVisitor.ForeColor = System.Drawing.Color.Yellow
        Me.lednFoulsVisitor.Location = New System.Drawing.Point(609, 222)
        Me.lednFoulsVisitor.MaxValue = CType(9, Long)
        Me.lednFoulsVisitor.Name = "lednFoulsVisitor"
        Me.lednFoulsVisitor.PaddingHoriz = 5
        Me.lednFoulsVisitor.PaddingVertical = 5
        Me.lednFoulsVisitor.Size = New System.Drawing.Size(43, 70)
        Me.lednFoulsVisitor.Spacing = 12
        Me.lednFoulsVisitor.TabIndex = 4
        Me.lednFoulsVisitor.Text = "9"
        '
        'lblFoulsHome
        '
        Me.lblFoulsHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoulsHome.ForeColor = System.Drawing.Color.White
        Me.lblFoulsHome.Location = New System.Drawing.Point(240, 182)
        Me.lblFoulsHome.Name = "lblFoulsHome"
        Me.lblFoulsHome.Size = New System.Drawing.Size(99, 34)
        Me.lblFoulsHome.TabIndex = 105
        Me.lblFoulsHome.Text = "Fouls"
        Me.lblFoulsHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFoulsHome.UseMnemonic = False
        '
        'lednFoulsHome
        '
        Me.lednFoulsHome.BackColor = System.Drawing.Color.Black
        Me.lednFoulsHome.DigitType = MD.LED.LEDTypeEnum.Segments
        Me.lednFoulsHome.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednFoulsHome.FontSize = 60
        Me.lednFoulsHome.ForeColor = System.Drawing.Color.Yellow
        Me.lednFoulsHome.Location = New System.Drawing.Point(240, 222)
        Me.lednFoulsHome.MaxValue = CType(9, Long)
        Me.lednFoulsHome.Name = "lednFoulsHome"
        Me.lednFoulsHome.PaddingHoriz = 5
        Me.lednFoulsHome.PaddingVertical = 5
        Me.lednFoulsHome.Size = New System.Drawing.Size(43, 70)
        Me.lednFoulsHome.Spacing = 12
        Me.lednFoulsHome.TabIndex = 3
        Me.lednFoulsHome.Text = "9"
        '
        'picTeamLogoVisitor
        '
        Me.picTeamLogoVisitor.Location = New System.Drawing.Point(609, 182)
        Me.picTeamLogoVisitor.Name = "picTeamLogoVisitor"
        Me.picTeamLogoVisitor.Size = New System.Drawing.Size(104, 110)
        Me.picTeamLogoVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoVisitor.TabIndex = 112
        Me.picTeamLogoVisitor.TabStop = False
        '
        'picTeamLogoHome
        '
        Me.picTeamLogoHome.Location = New System.Drawing.Point(240, 182)
        Me.picTeamLogoHome.Name = "picTeamLogoHome"
        Me.picTeamLogoHome.Size = New System.Drawing.Size(104, 110)
        Me.picTeamLogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoHome.TabIndex = 111
        Me.picTeamLogoHome.TabStop = False
        '
        'frmScoreboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.ContextMenuStrip = Me.cmsScoreboard
        Me.Controls.Add(Me.lblFoulsVisitor)
        Me.Controls.Add(Me.lednFoulsVisitor)
        Me.Controls.Add(Me.lblFoulsHome)
        Me.Controls.Add(Me.lednFoulsHome)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.lblGoalVisitor)
        Me.Controls.Add(Me.lblPenaltyIndicatorsVisitor)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.lblGoalHome)
        Me.Controls.Add(Me.lblPenaltyIndicatorsHome)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lednScoreVisitor)
        Me.Controls.Add(Me.lednScoreHome)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.picScoreboardLogo)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor2)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor1)
        Me.Controls.Add(Me.ledtPenaltyTimeHome2)
        Me.Controls.Add(Me.ledtPenaltyTimeHome1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmScoreboard"
        Me.Text = "Handball Scoreboard Pro"
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsScoreboard.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpInner As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpGoalHome As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGoalVisitor As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsVisitor As System.Windows.Forms.Label
    Friend WithEvents ledtPenaltyTimeVisitor2 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeVisitor1 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeHome2 As MD.LED.LEDTime
    Friend WithEvents ledtPenaltyTimeHome1 As MD.LED.LEDTime
    Friend WithEvents picScoreboardLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents lblGoalHome As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsHome As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents lednPeriod As MD.LED.LEDNumber
    Friend WithEvents lednScoreVisitor As MD.LED.LEDNumber
    Friend WithEvents lednScoreHome As MD.LED.LEDNumber
    Friend WithEvents ledtPeriodTime As MD.LED.LEDTime
    Friend WithEvents MyHighlight As MD.Common.Highlight
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents lblFoulsVisitor As System.Windows.Forms.Label
    Friend WithEvents lednFoulsVisitor As MD.LED.LEDNumber
    Friend WithEvents lblFoulsHome As System.Windows.Forms.Label
    Friend WithEvents lednFoulsHome As MD.LED.LEDNumber
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox
    Friend WithEvents cmsScoreboard As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewGame As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrClocks As System.Windows.Forms.Timer
End Class
