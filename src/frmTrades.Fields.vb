' Declares the trade form's controls as fields: three data grids, two combo boxes, one text box,
' two buttons, ten picture boxes and many labels. Each field is Friend, so code anywhere in the
' same assembly can reach it. Each is WithEvents, so handlers in this partial class can bind to it
' with Handles clauses. No control is created here, and each field stays Nothing until an instance
' is assigned.
Partial Public Class frmTrades
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Each grid gets one field per team. Assigning a new grid to a WithEvents field moves any
	''' Handles-bound handlers from the old instance to the new one.
	''' </summary>
	Friend WithEvents Team1TradeGrid As System.Windows.Forms.DataGridView
	Friend WithEvents Team2TradeGrid As System.Windows.Forms.DataGridView
	Friend WithEvents txtWord As System.Windows.Forms.TextBox
	Friend WithEvents butClose As System.Windows.Forms.Button
	Friend WithEvents butMakeTrade As System.Windows.Forms.Button
	''' <summary>
	''' The two team selectors follow the same Team1/Team2 numbering as the grids, not the 0/1
	''' suffixes used for the player pictures and labels.
	''' </summary>
	Friend WithEvents cmbTeam1 As System.Windows.Forms.ComboBox
	Friend WithEvents cmbTeam2 As System.Windows.Forms.ComboBox
	''' <summary>
	''' The picture boxes include a left arrow and a right arrow numbered 1 and 2, and single
	''' instances of imgGreenDiamond.
	''' </summary>
	Friend WithEvents imgGreenDiamond As System.Windows.Forms.PictureBox
	''' <summary>
	''' The suffixes 0 and 1 split the player pictures, logos and labels into two parallel sets with
	''' the same stems, for example labAge0 and labAge1.
	''' </summary>
	Friend WithEvents imgPlayer0 As System.Windows.Forms.PictureBox
	Friend WithEvents imgRightArrow1 As System.Windows.Forms.PictureBox
	Friend WithEvents imgRightArrow2 As System.Windows.Forms.PictureBox
	Friend WithEvents imgLeftArrow1 As System.Windows.Forms.PictureBox
	Friend WithEvents imgLeftArrow2 As System.Windows.Forms.PictureBox
	Friend WithEvents imgPlayer1 As System.Windows.Forms.PictureBox
	Friend WithEvents imgTeamLogo0 As System.Windows.Forms.PictureBox
	Friend WithEvents imgTeamLogo1 As System.Windows.Forms.PictureBox
	Friend WithEvents labAge0 As System.Windows.Forms.Label
	Friend WithEvents labPPG0 As System.Windows.Forms.Label
	Friend WithEvents labBLK0 As System.Windows.Forms.Label
	Friend WithEvents labAPG0 As System.Windows.Forms.Label
	Friend WithEvents labDEF0 As System.Windows.Forms.Label
	Friend WithEvents labORPG0 As System.Windows.Forms.Label
	Friend WithEvents labDRPG0 As System.Windows.Forms.Label
	Friend WithEvents labSPG0 As System.Windows.Forms.Label
	Friend WithEvents labFGI0 As System.Windows.Forms.Label
	Friend WithEvents labDRFL0 As System.Windows.Forms.Label
	Friend WithEvents labDRB0 As System.Windows.Forms.Label
	Friend WithEvents labHeight0 As System.Windows.Forms.Label
	Friend WithEvents labWeight0 As System.Windows.Forms.Label
	Friend WithEvents labBPG0 As System.Windows.Forms.Label
	Friend WithEvents labPlayer0 As System.Windows.Forms.Label
	Friend WithEvents labPosition0 As System.Windows.Forms.Label
	Friend WithEvents labMPG0 As System.Windows.Forms.Label
	Friend WithEvents labFGJ0 As System.Windows.Forms.Label
	Friend WithEvents labSTL0 As System.Windows.Forms.Label
	Friend WithEvents labPAS0 As System.Windows.Forms.Label
	Friend WithEvents labORB0 As System.Windows.Forms.Label
	Friend WithEvents labSCR0 As System.Windows.Forms.Label
	Friend WithEvents labHDL0 As System.Windows.Forms.Label
	Friend WithEvents labFT0 As System.Windows.Forms.Label
	Friend WithEvents labTOPG0 As System.Windows.Forms.Label
	Friend WithEvents labRPG0 As System.Windows.Forms.Label
	''' <summary>
	''' The second label set is declared in a different order from the first. Declaration order has
	''' no effect on event binding or layout, so each stem still pairs by name only.
	''' </summary>
	Friend WithEvents labRPG1 As System.Windows.Forms.Label
	Friend WithEvents labMPG1 As System.Windows.Forms.Label
	Friend WithEvents labSTL1 As System.Windows.Forms.Label
	Friend WithEvents labPAS1 As System.Windows.Forms.Label
	Friend WithEvents labORB1 As System.Windows.Forms.Label
	Friend WithEvents labSCR1 As System.Windows.Forms.Label
	Friend WithEvents labHDL1 As System.Windows.Forms.Label
	Friend WithEvents labFT1 As System.Windows.Forms.Label
	Friend WithEvents labFGJ1 As System.Windows.Forms.Label
	Friend WithEvents labTOPG1 As System.Windows.Forms.Label
	Friend WithEvents labPosition1 As System.Windows.Forms.Label
	Friend WithEvents labPlayer1 As System.Windows.Forms.Label
	Friend WithEvents labBPG1 As System.Windows.Forms.Label
	Friend WithEvents labWeight1 As System.Windows.Forms.Label
	Friend WithEvents labHeight1 As System.Windows.Forms.Label
	Friend WithEvents labDRFL1 As System.Windows.Forms.Label
	Friend WithEvents labDRB1 As System.Windows.Forms.Label
	Friend WithEvents labFGI1 As System.Windows.Forms.Label
	Friend WithEvents labSPG1 As System.Windows.Forms.Label
	Friend WithEvents labDRPG1 As System.Windows.Forms.Label
	Friend WithEvents labORPG1 As System.Windows.Forms.Label
	Friend WithEvents labDEF1 As System.Windows.Forms.Label
	Friend WithEvents labAPG1 As System.Windows.Forms.Label
	Friend WithEvents labBLK1 As System.Windows.Forms.Label
	Friend WithEvents labPPG1 As System.Windows.Forms.Label
	Friend WithEvents labAge1 As System.Windows.Forms.Label
	''' <summary>
	''' The salary and cap labels use Team1 and Team2 in their names, unlike the 0/1 player labels.
	''' labSalaryCheck has no team counterpart.
	''' </summary>
	Friend WithEvents labSalaryCheck As System.Windows.Forms.Label
	Friend WithEvents labTeam1Cap As System.Windows.Forms.Label
	Friend WithEvents labTeam1Salary As System.Windows.Forms.Label
	Friend WithEvents labTeam2Salary As System.Windows.Forms.Label
	Friend WithEvents labTeam2Cap As System.Windows.Forms.Label
    ''' <summary>
    ''' This third grid has no Team2 counterpart among these fields.
    ''' </summary>
    Friend WithEvents Team1TradeBlock As System.Windows.Forms.DataGridView
End Class
