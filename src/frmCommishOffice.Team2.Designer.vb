Partial Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtFTPSite As System.Windows.Forms.TextBox
    Friend WithEvents txtFTPUser As System.Windows.Forms.TextBox
    Friend WithEvents txtFTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents butUpdateFTP As System.Windows.Forms.Button
    Friend WithEvents butDownload As System.Windows.Forms.Button
    Friend WithEvents butUpdateCap As System.Windows.Forms.Button
    Friend WithEvents butUpdateLux As System.Windows.Forms.Button
    Friend WithEvents butOtherTeam As System.Windows.Forms.Button
    Friend WithEvents cmbTeam2GM As System.Windows.Forms.ComboBox
    Friend WithEvents txtCityID2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCityPop2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCityName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondColor2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAltJersey2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAwayJersey2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHomeJersey2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrimeColor2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLogo2 As System.Windows.Forms.TextBox
    Friend WithEvents butAltJersey2 As System.Windows.Forms.Button
    Friend WithEvents butAwayJersey2 As System.Windows.Forms.Button
    Friend WithEvents butHomeJersey2 As System.Windows.Forms.Button
    Friend WithEvents butCourt2 As System.Windows.Forms.Button
    Friend WithEvents imgAltJersey2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayJersey2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeJersey2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCourt2 As System.Windows.Forms.PictureBox
    Friend WithEvents labSecondColor2 As System.Windows.Forms.Label
    Friend WithEvents labPrimeColor2 As System.Windows.Forms.Label
    Friend WithEvents txtSuites2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYearBuilt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCapacity2 As System.Windows.Forms.TextBox
    Friend WithEvents txtArena2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAbbrev2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbAffiliate2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTeamName2 As System.Windows.Forms.TextBox
    Friend WithEvents butSelectLogo2 As System.Windows.Forms.Button
    Friend WithEvents imgTeamLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
