<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmController))
        Me.btnScoreHomePlus1 = New System.Windows.Forms.Button
        Me.btnScoreVisitorPlus1 = New System.Windows.Forms.Button
        Me.btnPeriodPlus1 = New System.Windows.Forms.Button
        Me.btnPeriodMinus1 = New System.Windows.Forms.Button
        Me.btnStartStopPeriodClock = New System.Windows.Forms.Button
        Me.btnResetClock = New System.Windows.Forms.Button
        Me.tsPeriodTime = New MD.Options.TimeSelect
        Me.btnSetTime = New System.Windows.Forms.Button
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
        Me.tsPenaltyEditTime = New MD.Options.TimeSelect
        Me.btnPenaltyEditSave = New System.Windows.Forms.Button
        Me.btnNewPenaltyHome = New System.Windows.Forms.Button
        Me.btnEditPenaltyHome = New System.Windows.Forms.Button
        Me.btnDeletePenaltyHome = New System.Windows.Forms.Button
        Me.btnNewPenaltyVisitor = New System.Windows.Forms.Button
        Me.btnEditPenaltyVisitor = New System.Windows.Forms.Button
        Me.btnDeletePenaltyVisitor = New System.Windows.Forms.Button
        Me.btnStartStopAllClocks = New System.Windows.Forms.Button
        Me.dgvPenaltyListHome = New System.Windows.Forms.DataGridView
        Me.colHomePlayer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHomePenalty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvPenaltyListVisitor = New System.Windows.Forms.DataGridView
        Me.colVisitorPlayer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVisitorPenalty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnScoreHomeMinus1 = New System.Windows.Forms.Button
        Me.btnScoreVisitorMinus1 = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnNewGame = New System.Windows.Forms.Button
        Me.btnHorn = New System.Windows.Forms.Button
        Me.btnBuzzer = New System.Windows.Forms.Button
        Me.btnGameClock = New System.Windows.Forms.Button
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.btnTimeOut = New System.Windows.Forms.Button
        Me.lblFoulsVisitor = New System.Windows.Forms.Label
        Me.lednFoulsVisitor = New MD.LED.LEDNumber
        Me.lblFoulsHome = New System.Windows.Forms.Label
        Me.lednFoulsHome = New MD.LED.LEDNumber
        Me.btnFoulsHomeMinus1 = New System.Windows.Forms.Button
        Me.btnFoulsHomePlus1 = New System.Windows.Forms.Button
        Me.btnFoulsVisitorMinus1 = New System.Windows.Forms.Button
        Me.btnFoulsVisitorPlus1 = New System.Windows.Forms.Button
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPenaltyListHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPenaltyListVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnScoreHomePlus1
        '
        Me.btnScoreHomePlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScoreHomePlus1.Location = New System.Drawing.Point(27, 184)
        Me.btnScoreHomePlus1.Name = "btnScoreHomePlus1"
        Me.btnScoreHomePlus1.Size = New System.Drawing.Size(62, 42)
        Me.btnScoreHomePlus1.TabIndex = 10
        Me.btnScoreHomePlus1.TabStop = False
        Me.btnScoreHomePlus1.Text = "+ 1"
        Me.btnScoreHomePlus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorPlus1
        '
        Me.btnScoreVisitorPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScoreVisitorPlus1.Location = New System.Drawing.Point(794, 184)
        Me.btnScoreVisitorPlus1.Name = "btnScoreVisitorPlus1"
        Me.btnScoreVisitorPlus1.Size = New System.Drawing.Size(62, 42)
        Me.btnScoreVisitorPlus1.TabIndex = 12
        Me.btnScoreVisitorPlus1.TabStop = False
        Me.btnScoreVisitorPlus1.Text = "+ 1"
        Me.btnScoreVisitorPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodPlus1
        '
        Me.btnPeriodPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodPlus1.Location = New System.Drawing.Point(473, 317)
        Me.btnPeriodPlus1.Name = "btnPeriodPlus1"
        Me.btnPeriodPlus1.Size = New System.Drawing.Size(65, 42)
        Me.btnPeriodPlus1.TabIndex = 22
        Me.btnPeriodPlus1.TabStop = False
        Me.btnPeriodPlus1.Text = "+ 1"
        Me.btnPeriodPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodMinus1
        '
        Me.btnPeriodMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriodMinus1.Location = New System.Drawing.Point(473, 365)
        Me.btnPeriodMinus1.Name = "btnPeriodMinus1"
        Me.btnPeriodMinus1.Size = New System.Drawing.Size(65, 32)
        Me.btnPeriodMinus1.TabIndex = 23
        Me.btnPeriodMinus1.TabStop = False
        Me.btnPeriodMinus1.Text = "- 1"
        Me.btnPeriodMinus1.UseVisualStyleBackColor = True
        '
        'btnStartStopPeriodClock
        '
        Me.btnStartStopPeriodClock.BackColor = System.Drawing.Color.Transparent
        Me.btnStartStopPeriodClock.Location = New System.Drawing.Point(428, -13)
        Me.btnStartStopPeriodClock.Name = "btnStartStopPeriodClock"
        Me.btnStartStopPeriodClock.Size = New System.Drawing.Size(75, 45)
        Me.btnStartStopPeriodClock.TabIndex = 4
        Me.btnStartStopPeriodClock.TabStop = False
        Me.btnStartStopPeriodClock.Text = "Start/Stop Period Clock"
        Me.btnStartStopPeriodClock.UseVisualStyleBackColor = True
        Me.btnStartStopPeriodClock.Visible = False
        '
        'btnResetClock
        '
        Me.btnResetClock.BackColor = System.Drawing.Color.Transparent
        Me.btnResetClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetClock.Location = New System.Drawing.Point(611, 77)
        Me.btnResetClock.Name = "btnResetClock"
        Me.btnResetClock.Size = New System.Drawing.Size(157, 45)
        Me.btnResetClock.TabIndex = 5
        Me.btnResetClock.TabStop = False
        Me.btnResetClock.Text = "Reset Clock"
        Me.btnResetClock.UseVisualStyleBackColor = True
        '
        'tsPeriodTime
        '
        Me.tsPeriodTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodTime.BoxWidthHours = CType(50, Long)
        Me.tsPeriodTime.BoxWidthMinutes = CType(50, Long)
        Me.tsPeriodTime.BoxWidthSeconds = CType(65, Long)
        Me.tsPeriodTime.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tsPeriodTime.LabelWidth = CType(0, Long)
        Me.tsPeriodTime.Location = New System.Drawing.Point(348, 131)
        Me.tsPeriodTime.MaxHours = CType(0, Long)
        Me.tsPeriodTime.MaxMinutes = CType(99, Long)
        Me.tsPeriodTime.MaxSeconds = New Decimal(New Integer() {599, 0, 0, 65536})
        Me.tsPeriodTime.Name = "tsPeriodTime"
        Me.tsPeriodTime.SecondsDecimals = 1
        Me.tsPeriodTime.Size = New System.Drawing.Size(128, 26)
        Me.tsPeriodTime.TabIndex = 6
        Me.tsPeriodTime.TabStop = False
        Me.tsPeriodTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodTime.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPeriodTime.TimeLabel = ""
        '
        'btnSetTime
        '
        Me.btnSetTime.BackColor = System.Drawing.Color.Transparent
        Me.btnSetTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetTime.Location = New System.Drawing.Point(483, 127)
        Me.btnSetTime.Name = "btnSetTime"
        Me.btnSetTime.Size = New System.Drawing.Size(65, 34)
        Me.btnSetTime.TabIndex = 7
        Me.btnSetTime.TabStop = False
        Me.btnSetTime.Text = "Set"
        Me.btnSetTime.UseVisualStyleBackColor = True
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
        'tsPenaltyEditTime
        '
        Me.tsPenaltyEditTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPenaltyEditTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPenaltyEditTime.BoxWidthHours = CType(50, Long)
        Me.tsPenaltyEditTime.BoxWidthMinutes = CType(40, Long)
        Me.tsPenaltyEditTime.BoxWidthSeconds = CType(50, Long)
        Me.tsPenaltyEditTime.ForeColor = System.Drawing.Color.White
        Me.tsPenaltyEditTime.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tsPenaltyEditTime.LabelWidth = CType(150, Long)
        Me.tsPenaltyEditTime.Location = New System.Drawing.Point(350, 452)
        Me.tsPenaltyEditTime.MaxHours = CType(0, Long)
        Me.tsPenaltyEditTime.MaxMinutes = CType(9, Long)
        Me.tsPenaltyEditTime.MaxSeconds = New Decimal(New Integer() {59, 0, 0, 0})
        Me.tsPenaltyEditTime.Name = "tsPenaltyEditTime"
        Me.tsPenaltyEditTime.SecondsDecimals = 0
        Me.tsPenaltyEditTime.Size = New System.Drawing.Size(253, 26)
        Me.tsPenaltyEditTime.TabIndex = 49
        Me.tsPenaltyEditTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPenaltyEditTime.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPenaltyEditTime.TimeLabel = "Penalty:"
        '
        'btnPenaltyEditSave
        '
        Me.btnPenaltyEditSave.BackColor = System.Drawing.Color.Transparent
        Me.btnPenaltyEditSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPenaltyEditSave.Location = New System.Drawing.Point(350, 482)
        Me.btnPenaltyEditSave.Name = "btnPenaltyEditSave"
        Me.btnPenaltyEditSave.Size = New System.Drawing.Size(253, 30)
        Me.btnPenaltyEditSave.TabIndex = 50
        Me.btnPenaltyEditSave.Text = "Save"
        Me.btnPenaltyEditSave.UseVisualStyleBackColor = True
        '
        'btnNewPenaltyHome
        '
        Me.btnNewPenaltyHome.BackColor = System.Drawing.Color.Transparent
        Me.btnNewPenaltyHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewPenaltyHome.Location = New System.Drawing.Point(207, 422)
        Me.btnNewPenaltyHome.Name = "btnNewPenaltyHome"
        Me.btnNewPenaltyHome.Size = New System.Drawing.Size(137, 30)
        Me.btnNewPenaltyHome.TabIndex = 36
        Me.btnNewPenaltyHome.TabStop = False
        Me.btnNewPenaltyHome.Text = "New Penalty"
        Me.btnNewPenaltyHome.UseVisualStyleBackColor = True
        '
        'btnEditPenaltyHome
        '
        Me.btnEditPenaltyHome.BackColor = System.Drawing.Color.Transparent
        Me.btnEditPenaltyHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditPenaltyHome.Location = New System.Drawing.Point(207, 452)
        Me.btnEditPenaltyHome.Name = "btnEditPenaltyHome"
        Me.btnEditPenaltyHome.Size = New System.Drawing.Size(137, 30)
        Me.btnEditPenaltyHome.TabIndex = 37
        Me.btnEditPenaltyHome.TabStop = False
        Me.btnEditPenaltyHome.Text = "Edit Selected"
        Me.btnEditPenaltyHome.UseVisualStyleBackColor = True
        '
        'btnDeletePenaltyHome
        '
        Me.btnDeletePenaltyHome.BackColor = System.Drawing.Color.Transparent
        Me.btnDeletePenaltyHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletePenaltyHome.Location = New System.Drawing.Point(207, 482)
        Me.btnDeletePenaltyHome.Name = "btnDeletePenaltyHome"
        Me.btnDeletePenaltyHome.Size = New System.Drawing.Size(137, 30)
        Me.btnDeletePenaltyHome.TabIndex = 38
        Me.btnDeletePenaltyHome.TabStop = False
        Me.btnDeletePenaltyHome.Text = "Delete Selected"
        Me.btnDeletePenaltyHome.UseVisualStyleBackColor = True
        '
        'btnNewPenaltyVisitor
        '
        Me.btnNewPenaltyVisitor.BackColor = System.Drawing.Color.Transparent
        Me.btnNewPenaltyVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewPenaltyVisitor.Location = New System.Drawing.Point(609, 422)
        Me.btnNewPenaltyVisitor.Name = "btnNewPenaltyVisitor"
        Me.btnNewPenaltyVisitor.Size = New System.Drawing.Size(137, 30)
        Me.btnNewPenaltyVisitor.TabIndex = 44
        Me.btnNewPenaltyVisitor.TabStop = False
        Me.btnNewPenaltyVisitor.Text = "New Penalty"
        Me.btnNewPenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnEditPenaltyVisitor
        '
        Me.btnEditPenaltyVisitor.BackColor = System.Drawing.Color.Transparent
        Me.btnEditPenaltyVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditPenaltyVisitor.Location = New System.Drawing.Point(609, 452)
        Me.btnEditPenaltyVisitor.Name = "btnEditPenaltyVisitor"
        Me.btnEditPenaltyVisitor.Size = New System.Drawing.Size(137, 30)
        Me.btnEditPenaltyVisitor.TabIndex = 45
        Me.btnEditPenaltyVisitor.TabStop = False
        Me.btnEditPenaltyVisitor.Text = "Edit Selected"
        Me.btnEditPenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnDeletePenaltyVisitor
        '
        Me.btnDeletePenaltyVisitor.BackColor = System.Drawing.Color.Transparent
        Me.btnDeletePenaltyVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletePenaltyVisitor.Location = New System.Drawing.Point(609, 482)
        Me.btnDeletePenaltyVisitor.Name = "btnDeletePenaltyVisitor"
        Me.btnDeletePenaltyVisitor.Size = New System.Drawing.Size(137, 30)
        Me.btnDeletePenaltyVisitor.TabIndex = 46
        Me.btnDeletePenaltyVisitor.TabStop = False
        Me.btnDeletePenaltyVisitor.Text = "Delete Selected"
        Me.btnDeletePenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnStartStopAllClocks
        '
        Me.btnStartStopAllClocks.BackColor = System.Drawing.Color.Transparent
        Me.btnStartStopAllClocks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartStopAllClocks.Location = New System.Drawing.Point(611, 26)
        Me.btnStartStopAllClocks.Name = "btnStartStopAllClocks"
        Me.btnStartStopAllClocks.Size = New System.Drawing.Size(157, 45)
        Me.btnStartStopAllClocks.TabIndex = 3
        Me.btnStartStopAllClocks.TabStop = False
        Me.btnStartStopAllClocks.Text = "Start/Stop All Clocks"
        Me.btnStartStopAllClocks.UseVisualStyleBackColor = True
        '
        'dgvPenaltyListHome
        '
        Me.dgvPenaltyListHome.AllowUserToAddRows = False
        Me.dgvPenaltyListHome.AllowUserToDeleteRows = False
        Me.dgvPenaltyListHome.AllowUserToResizeColumns = False
        Me.dgvPenaltyListHome.AllowUserToResizeRows = False
        Me.dgvPenaltyListHome.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPenaltyListHome.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvPenaltyListHome.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListHome.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPenaltyListHome.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPenaltyListHome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPenaltyListHome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colHomePlayer, Me.colHomePenalty})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPenaltyListHome.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPenaltyListHome.GridColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListHome.Location = New System.Drawing.Point(207, 299)
        Me.dgvPenaltyListHome.Name = "dgvPenaltyListHome"
        Me.dgvPenaltyListHome.ReadOnly = True
        Me.dgvPenaltyListHome.RowHeadersVisible = False
        Me.dgvPenaltyListHome.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPenaltyListHome.Size = New System.Drawing.Size(137, 123)
        Me.dgvPenaltyListHome.TabIndex = 57
        Me.dgvPenaltyListHome.TabStop = False
        '
        'colHomePlayer
        '
        Me.colHomePlayer.FillWeight = 45.0!
        Me.colHomePlayer.HeaderText = "Player"
        Me.colHomePlayer.Name = "colHomePlayer"
        Me.colHomePlayer.ReadOnly = True
        Me.colHomePlayer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colHomePlayer.Visible = False
        '
        'colHomePenalty
        '
        Me.colHomePenalty.FillWeight = 55.0!
        Me.colHomePenalty.HeaderText = "Penalty"
        Me.colHomePenalty.Name = "colHomePenalty"
        Me.colHomePenalty.ReadOnly = True
        Me.colHomePenalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvPenaltyListVisitor
        '
        Me.dgvPenaltyListVisitor.AllowUserToAddRows = False
        Me.dgvPenaltyListVisitor.AllowUserToDeleteRows = False
        Me.dgvPenaltyListVisitor.AllowUserToResizeColumns = False
        Me.dgvPenaltyListVisitor.AllowUserToResizeRows = False
        Me.dgvPenaltyListVisitor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPenaltyListVisitor.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvPenaltyListVisitor.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListVisitor.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPenaltyListVisitor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPenaltyListVisitor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPenaltyListVisitor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVisitorPlayer, Me.colVisitorPenalty})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPenaltyListVisitor.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvPenaltyListVisitor.GridColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListVisitor.Location = New System.Drawing.Point(609, 299)
        Me.dgvPenaltyListVisitor.Name = "dgvPenaltyListVisitor"
        Me.dgvPenaltyListVisitor.ReadOnly = True
        Me.dgvPenaltyListVisitor.RowHeadersVisible = False
        Me.dgvPenaltyListVisitor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPenaltyListVisitor.Size = New System.Drawing.Size(137, 123)
        Me.dgvPenaltyListVisitor.TabIndex = 58
        Me.dgvPenaltyListVisitor.TabStop = False
        '
        'colVisitorPlayer
        '
        Me.colVisitorPlayer.FillWeight = 45.0!
        Me.colVisitorPlayer.HeaderText = "Player"
        Me.colVisitorPlayer.Name = "colVisitorPlayer"
        Me.colVisitorPlayer.ReadOnly = True
        Me.colVisitorPlayer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colVisitorPlayer.Visible = False
        '
        'colVisitorPenalty
        '
        Me.colVisitorPenalty.FillWeight = 55.0!
        Me.colVisitorPenalty.HeaderText = "Penalty"
        Me.colVisitorPenalty.Name = "colVisitorPenalty"
        Me.colVisitorPenalty.ReadOnly = True
        Me.colVisitorPenalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnScoreHomeMinus1
        '
        Me.btnScoreHomeMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScoreHomeMinus1.Location = New System.Drawing.Point(96, 184)
        Me.btnScoreHomeMinus1.Name = "btnScoreHomeMinus1"
        Me.btnScoreHomeMinus1.Size = New System.Drawing.Size(62, 42)
        Me.btnScoreHomeMinus1.TabIndex = 63
        Me.btnScoreHomeMinus1.TabStop = False
        Me.btnScoreHomeMinus1.Text = "- 1"
        Me.btnScoreHomeMinus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorMinus1
        '
        Me.btnScoreVisitorMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScoreVisitorMinus1.Location = New System.Drawing.Point(863, 184)
        Me.btnScoreVisitorMinus1.Name = "btnScoreVisitorMinus1"
        Me.btnScoreVisitorMinus1.Size = New System.Drawing.Size(62, 42)
        Me.btnScoreVisitorMinus1.TabIndex = 64
        Me.btnScoreVisitorMinus1.TabStop = False
        Me.btnScoreVisitorMinus1.Text = "- 1"
        Me.btnScoreVisitorMinus1.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(479, 260)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(108, 41)
        Me.btnExit.TabIndex = 65
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptions.Location = New System.Drawing.Point(479, 213)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(108, 41)
        Me.btnOptions.TabIndex = 71
        Me.btnOptions.TabStop = False
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(365, 213)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(108, 41)
        Me.btnHelp.TabIndex = 70
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnNewGame
        '
        Me.btnNewGame.BackColor = System.Drawing.Color.Transparent
        Me.btnNewGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewGame.Location = New System.Drawing.Point(365, 260)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(108, 41)
        Me.btnNewGame.TabIndex = 96
        Me.btnNewGame.TabStop = False
        Me.btnNewGame.Text = "New Game"
        Me.btnNewGame.UseVisualStyleBackColor = False
        '
        'btnHorn
        '
        Me.btnHorn.BackColor = System.Drawing.Color.Transparent
        Me.btnHorn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHorn.Location = New System.Drawing.Point(185, 76)
        Me.btnHorn.Name = "btnHorn"
        Me.btnHorn.Size = New System.Drawing.Size(157, 45)
        Me.btnHorn.TabIndex = 100
        Me.btnHorn.TabStop = False
        Me.btnHorn.Text = "Horn"
        Me.btnHorn.UseVisualStyleBackColor = True
        '
        'btnBuzzer
        '
        Me.btnBuzzer.BackColor = System.Drawing.Color.Transparent
        Me.btnBuzzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuzzer.Location = New System.Drawing.Point(185, 25)
        Me.btnBuzzer.Name = "btnBuzzer"
        Me.btnBuzzer.Size = New System.Drawing.Size(157, 45)
        Me.btnBuzzer.TabIndex = 99
        Me.btnBuzzer.TabStop = False
        Me.btnBuzzer.Text = "Buzzer"
        Me.btnBuzzer.UseVisualStyleBackColor = True
        '
        'btnGameClock
        '
        Me.btnGameClock.BackColor = System.Drawing.Color.Transparent
        Me.btnGameClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGameClock.Location = New System.Drawing.Point(185, 127)
        Me.btnGameClock.Name = "btnGameClock"
        Me.btnGameClock.Size = New System.Drawing.Size(157, 34)
        Me.btnGameClock.TabIndex = 98
        Me.btnGameClock.TabStop = False
        Me.btnGameClock.Text = "Game / Clock"
        Me.btnGameClock.UseVisualStyleBackColor = True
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
        'btnTimeOut
        '
        Me.btnTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.btnTimeOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTimeOut.Location = New System.Drawing.Point(611, 128)
        Me.btnTimeOut.Name = "btnTimeOut"
        Me.btnTimeOut.Size = New System.Drawing.Size(157, 34)
        Me.btnTimeOut.TabIndex = 101
        Me.btnTimeOut.TabStop = False
        Me.btnTimeOut.Text = "Timeout"
        Me.btnTimeOut.UseVisualStyleBackColor = True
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
        'btnFoulsHomeMinus1
        '
        Me.btnFoulsHomeMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoulsHomeMinus1.Location = New System.Drawing.Point(289, 260)
        Me.btnFoulsHomeMinus1.Name = "btnFoulsHomeMinus1"
        Me.btnFoulsHomeMinus1.Size = New System.Drawing.Size(55, 32)
        Me.btnFoulsHomeMinus1.TabIndex = 108
        Me.btnFoulsHomeMinus1.TabStop = False
        Me.btnFoulsHomeMinus1.Text = "- 1"
        Me.btnFoulsHomeMinus1.UseVisualStyleBackColor = True
        '
        'btnFoulsHomePlus1
        '
        Me.btnFoulsHomePlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoulsHomePlus1.Location = New System.Drawing.Point(289, 222)
        Me.btnFoulsHomePlus1.Name = "btnFoulsHomePlus1"
        Me.btnFoulsHomePlus1.Size = New System.Drawing.Size(55, 32)
        Me.btnFoulsHomePlus1.TabIndex = 107
        Me.btnFoulsHomePlus1.TabStop = False
        Me.btnFoulsHomePlus1.Text = "+ 1"
        Me.btnFoulsHomePlus1.UseVisualStyleBackColor = True
        '
        'btnFoulsVisitorMinus1
        '
        Me.btnFoulsVisitorMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoulsVisitorMinus1.Location = New System.Drawing.Point(658, 260)
        Me.btnFoulsVisitorMinus1.Name = "btnFoulsVisitorMinus1"
        Me.btnFoulsVisitorMinus1.Size = New System.Drawing.Size(55, 32)
        Me.btnFoulsVisitorMinus1.TabIndex = 110
        Me.btnFoulsVisitorMinus1.TabStop = False
        Me.btnFoulsVisitorMinus1.Text = "- 1"
        Me.btnFoulsVisitorMinus1.UseVisualStyleBackColor = True
        '
        'btnFoulsVisitorPlus1
        '
        Me.btnFoulsVisitorPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoulsVisitorPlus1.Location = New System.Drawing.Point(658, 222)
        Me.btnFoulsVisitorPlus1.Name = "btnFoulsVisitorPlus1"
        Me.btnFoulsVisitorPlus1.Size = New System.Drawing.Size(55, 32)
        Me.btnFoulsVisitorPlus1.TabIndex = 109
        Me.btnFoulsVisitorPlus1.TabStop = False
        Me.btnFoulsVisitorPlus1.Text = "+ 1"
        Me.btnFoulsVisitorPlus1.UseVisualStyleBackColor = True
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
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.btnFoulsVisitorMinus1)
        Me.Controls.Add(Me.btnFoulsVisitorPlus1)
        Me.Controls.Add(Me.btnFoulsHomeMinus1)
        Me.Controls.Add(Me.btnFoulsHomePlus1)
        Me.Controls.Add(Me.lblFoulsVisitor)
        Me.Controls.Add(Me.lednFoulsVisitor)
        Me.Controls.Add(Me.lblFoulsHome)
        Me.Controls.Add(Me.lednFoulsHome)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.btnTimeOut)
        Me.Controls.Add(Me.btnHorn)
        Me.Controls.Add(Me.btnBuzzer)
        Me.Controls.Add(Me.btnGameClock)
        Me.Controls.Add(Me.btnNewGame)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnScoreVisitorMinus1)
        Me.Controls.Add(Me.btnScoreHomeMinus1)
        Me.Controls.Add(Me.dgvPenaltyListVisitor)
        Me.Controls.Add(Me.dgvPenaltyListHome)
        Me.Controls.Add(Me.btnStartStopAllClocks)
        Me.Controls.Add(Me.btnNewPenaltyVisitor)
        Me.Controls.Add(Me.btnEditPenaltyVisitor)
        Me.Controls.Add(Me.btnDeletePenaltyVisitor)
        Me.Controls.Add(Me.btnNewPenaltyHome)
        Me.Controls.Add(Me.btnEditPenaltyHome)
        Me.Controls.Add(Me.btnDeletePenaltyHome)
        Me.Controls.Add(Me.btnPenaltyEditSave)
        Me.Controls.Add(Me.tsPenaltyEditTime)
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
        Me.Controls.Add(Me.btnSetTime)
        Me.Controls.Add(Me.tsPeriodTime)
        Me.Controls.Add(Me.btnResetClock)
        Me.Controls.Add(Me.btnStartStopPeriodClock)
        Me.Controls.Add(Me.btnPeriodMinus1)
        Me.Controls.Add(Me.btnPeriodPlus1)
        Me.Controls.Add(Me.btnScoreVisitorPlus1)
        Me.Controls.Add(Me.btnScoreHomePlus1)
        Me.Controls.Add(Me.picScoreboardLogo)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor2)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor1)
        Me.Controls.Add(Me.ledtPenaltyTimeHome2)
        Me.Controls.Add(Me.ledtPenaltyTimeHome1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmController"
        Me.Text = "Control Screen - Handball Scoreboard Pro"
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPenaltyListHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPenaltyListVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnScoreHomePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnStartStopPeriodClock As System.Windows.Forms.Button
    Friend WithEvents btnResetClock As System.Windows.Forms.Button
    Friend WithEvents tsPeriodTime As MD.Options.TimeSelect
    Friend WithEvents btnSetTime As System.Windows.Forms.Button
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
    Friend WithEvents tsPenaltyEditTime As MD.Options.TimeSelect
    Friend WithEvents btnPenaltyEditSave As System.Windows.Forms.Button
    Friend WithEvents btnNewPenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnEditPenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnDeletePenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnNewPenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnEditPenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnDeletePenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnStartStopAllClocks As System.Windows.Forms.Button
    Friend WithEvents dgvPenaltyListHome As System.Windows.Forms.DataGridView
    Friend WithEvents dgvPenaltyListVisitor As System.Windows.Forms.DataGridView
    Friend WithEvents btnScoreHomeMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents colHomePlayer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomePenalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVisitorPlayer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVisitorPenalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnNewGame As System.Windows.Forms.Button
    Friend WithEvents btnHorn As System.Windows.Forms.Button
    Friend WithEvents btnBuzzer As System.Windows.Forms.Button
    Friend WithEvents btnGameClock As System.Windows.Forms.Button
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents btnTimeOut As System.Windows.Forms.Button
    Friend WithEvents lblFoulsVisitor As System.Windows.Forms.Label
    Friend WithEvents lednFoulsVisitor As MD.LED.LEDNumber
    Friend WithEvents lblFoulsHome As System.Windows.Forms.Label
    Friend WithEvents lednFoulsHome As MD.LED.LEDNumber
    Friend WithEvents btnFoulsHomeMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnFoulsHomePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnFoulsVisitorMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnFoulsVisitorPlus1 As System.Windows.Forms.Button
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox


End Class
