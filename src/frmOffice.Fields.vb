' Declares the controls of the frmOffice Windows Forms form as Friend WithEvents fields: labels,
' picture boxes, buttons, a panel, a data grid and a check box. Because the class is Partial, its
' other parts share these fields, and any method with a Handles clause naming one of them receives
' that control's events.
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every field uses WithEvents, so assigning a different control to one of them moves any
    ''' Handles-bound handlers from the old control to the new one, and a field left Nothing raises
    ''' no events.
    ''' </summary>
    Friend WithEvents labRating5 As System.Windows.Forms.Label
    Friend WithEvents labRating4 As System.Windows.Forms.Label
    Friend WithEvents labRating3 As System.Windows.Forms.Label
    Friend WithEvents labRating2 As System.Windows.Forms.Label
    Friend WithEvents labRating1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The thirteen picture boxes run from imgRating13 down to imgRating1, and the five labels
    ''' above run from labRating5 down to labRating1. Since the counts differ, matching numbers
    ''' cannot pair every picture box with a label.
    ''' </summary>
    Friend WithEvents imgRating13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgRating1 As System.Windows.Forms.PictureBox
    Friend WithEvents butChangePhilosophy As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents butResponse1 As System.Windows.Forms.Button
    Friend WithEvents butClosePhilosophy As System.Windows.Forms.Button
    Friend WithEvents imgNextL As System.Windows.Forms.PictureBox
    Friend WithEvents imgLastD As System.Windows.Forms.PictureBox
    Friend WithEvents imgNextD As System.Windows.Forms.PictureBox
    Friend WithEvents imgLastL As System.Windows.Forms.PictureBox
    Friend WithEvents imgNextDay As System.Windows.Forms.PictureBox
    Friend WithEvents imgLastDay As System.Windows.Forms.PictureBox
    Friend WithEvents butPhone As System.Windows.Forms.Button
    Friend WithEvents butCalendar As System.Windows.Forms.Button
    Friend WithEvents butMagazine As System.Windows.Forms.Button
    Friend WithEvents butEmail As System.Windows.Forms.Button
    Friend WithEvents butFuture As System.Windows.Forms.Button
    Friend WithEvents butReplay As System.Windows.Forms.Button
    Friend WithEvents butEditor As System.Windows.Forms.Button
    Friend WithEvents butDates As System.Windows.Forms.Button
    Friend WithEvents butUpload As System.Windows.Forms.Button
    Friend WithEvents imgOpponent As System.Windows.Forms.PictureBox
    Friend WithEvents labNextGame As System.Windows.Forms.Label
    Friend WithEvents butOpponent As System.Windows.Forms.Button
    Friend WithEvents butNews As System.Windows.Forms.Button
    Friend WithEvents labNews1 As System.Windows.Forms.Label
    Friend WithEvents labNews2 As System.Windows.Forms.Label
    Friend WithEvents labNews3 As System.Windows.Forms.Label
    ''' <summary>
    ''' As a Panel, fraDates can contain other controls, and setting its Visible to False hides
    ''' every control inside it at once.
    ''' </summary>
    Friend WithEvents fraDates As System.Windows.Forms.Panel
    Friend WithEvents butCloseDates As System.Windows.Forms.Button
    Friend WithEvents labDates As System.Windows.Forms.Label
    Friend WithEvents imgNavBar As System.Windows.Forms.PictureBox
    Friend WithEvents imgBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' RankingsGrid shows no rows until its DataSource is set or rows are added to its Rows
    ''' collection.
    ''' </summary>
    Friend WithEvents RankingsGrid As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A CheckBox's Checked property starts False unless set otherwise, so chkDeleteAll reads as
    ''' unchecked by default.
    ''' </summary>
    Friend WithEvents chkDeleteAll As System.Windows.Forms.CheckBox
End Class
