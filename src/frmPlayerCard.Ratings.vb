' Fills two side-by-side columns of fifteen rating rows on the player card, each row a number
' label plus a picture box whose width is a bar scaled against 75 pixels. The four read-only
' properties give short names to the designer control arrays, and one index selects the same row
' in a label array and its matching picture box array. UpdateRatLabel hides every row and resets
' its bar, reads the player keyed by txtPID's text, fills the first column from getter argument 3
' and the second from argument 4, then shows all rows again.
Option Strict Off
Option Explicit On

Imports ESELLERATECONTROL365Lib
Imports DAO
Partial Public Class frmPlayerCard
	Inherits System.Windows.Forms.Form

	Private ReadOnly Property pbRat As System.Windows.Forms.PictureBox()
		Get
			Return imgCurrentRating
		End Get
	End Property
	Private ReadOnly Property lblRat As System.Windows.Forms.Label()
		Get
			Return labCurrentRating
		End Get
	End Property
	Private ReadOnly Property pbRat2 As System.Windows.Forms.PictureBox()
		Get
			Return imgPotentialRating
		End Get
	End Property
	Private ReadOnly Property lblRat2 As System.Windows.Forms.Label()
		Get
			Return labPotentialRating
		End Get
	End Property

	Private Sub UpdateRatLabel()
		
		' j holds the top of the rating scale used to turn a value into a bar width. iCnt serves
		' both as the row loop counter and as the computed stamina value.
		Dim j, iCnt As Short

        If League.NoRatings = True Then
            Me.imgNoRatings.Visible = True
        Else
            Me.imgNoRatings.Visible = False
        End If

        ' DisplayMode 0 means a 10-point scale and any other value a 100-point scale, so a 7 in
        ' mode 0 gives Int(7 / 10 * 75) = 52 pixels.
        If League.DisplayMode = 0 Then
			j = 10
		Else
			j = 100
		End If
		' Rows stay hidden while their text and widths change, and each bar starts again from the
		' full width of 75.
		For iCnt = 0 To 14
			lblRat(iCnt).Visible = False
			pbRat(iCnt).Visible = False
			pbRat(iCnt).Width = 75
			lblRat2(iCnt).Visible = False
			pbRat2(iCnt).Visible = False
			pbRat2(iCnt).Width = 75
		Next iCnt
		With PlayerList.Item(Me.txtPID.Text)
			lblRat(0).Text = CStr(.GetFGI(3))
			pbRat(0).Width = Int(.GetFGI(3) / j * 75)
			lblRat(1).Text = CStr(.GetFGJ(3))
			pbRat(1).Width = Int(.GetFGJ(3) / j * 75)
			lblRat(2).Text = CStr(.GetFT(3))
			pbRat(2).Width = Int(.GetFT(3) / j * 75)
			lblRat(3).Text = CStr(.GetScoring(3))
			pbRat(3).Width = Int(.GetScoring(3) / j * 75)
			lblRat(4).Text = CStr(.GetPassing(3))
			pbRat(4).Width = Int(.GetPassing(3) / j * 75)
			lblRat(5).Text = CStr(.GetHandling(3))
			pbRat(5).Width = Int(.GetHandling(3) / j * 75)
			lblRat(6).Text = CStr(.GetOReb(3))
			pbRat(6).Width = Int(.GetOReb(3) / j * 75)
			lblRat(7).Text = CStr(.GetDReb(3))
			pbRat(7).Width = Int(.GetDReb(3) / j * 75)
			lblRat(8).Text = CStr(.GetDefender(3))
			pbRat(8).Width = Int(.GetDefender(3) / j * 75)
			lblRat(9).Text = CStr(.GetBlock(3))
			pbRat(9).Width = Int(.GetBlock(3) / j * 75)
			lblRat(10).Text = CStr(.GetSteal(3))
			pbRat(10).Width = Int(.GetSteal(3) / j * 75)
			lblRat(11).Text = CStr(.GetDrawFoul(3))
			pbRat(11).Width = Int(.GetDrawFoul(3) / j * 75)
			lblRat(12).Text = CStr(.GetDiscipline(3))
			pbRat(12).Width = Int(.GetDiscipline(3) / j * 75)
			lblRat(13).Text = CStr(.GetBballIQ(3))
			pbRat(13).Width = Int(.GetBballIQ(3) / j * 75)
			If League.DisplayMode = 0 Then
				' On the 10 scale, stamina is (Endurance - 80) / 2, rounded down. For example, 96
				' gives 8, and any result below 1 is shown as 1.
				iCnt = Int((.Endurance - 80) / 2)
				If iCnt < 1 Then iCnt = 1
				lblRat(14).Text = CStr(iCnt)
				' Here j is always 10, so the stamina of 8 from the example gives Int(8 / 10 * 75)
				' = 60 pixels.
				pbRat(14).Width = Int(iCnt / j * 75)
			Else
				lblRat(14).Text = CStr(.Endurance)
				' Raw Endurance is shown unchanged on the 100 scale, so 80 gives a 60-pixel bar.
				pbRat(14).Width = Int(.Endurance / 100 * 75)
			End If
			lblRat2(0).Text = CStr(.GetFGI(4))
			pbRat2(0).Width = Int(.GetFGI(4) / j * 75)
			lblRat2(1).Text = CStr(.GetFGJ(4))
			pbRat2(1).Width = Int(.GetFGJ(4) / j * 75)
			lblRat2(2).Text = CStr(.GetFT(4))
			pbRat2(2).Width = Int(.GetFT(4) / j * 75)
			lblRat2(3).Text = CStr(.GetScoring(4))
			pbRat2(3).Width = Int(.GetScoring(4) / j * 75)
			lblRat2(4).Text = CStr(.GetPassing(4))
			pbRat2(4).Width = Int(.GetPassing(4) / j * 75)
			lblRat2(5).Text = CStr(.GetHandling(4))
			pbRat2(5).Width = Int(.GetHandling(4) / j * 75)
			lblRat2(6).Text = CStr(.GetOReb(4))
			pbRat2(6).Width = Int(.GetOReb(4) / j * 75)
			lblRat2(7).Text = CStr(.GetDReb(4))
			pbRat2(7).Width = Int(.GetDReb(4) / j * 75)
			lblRat2(8).Text = CStr(.GetDefender(4))
			pbRat2(8).Width = Int(.GetDefender(4) / j * 75)
			lblRat2(9).Text = CStr(.GetBlock(4))
			pbRat2(9).Width = Int(.GetBlock(4) / j * 75)
			lblRat2(10).Text = CStr(.GetSteal(4))
			pbRat2(10).Width = Int(.GetSteal(4) / j * 75)
			lblRat2(11).Text = CStr(.GetDrawFoul(4))
			pbRat2(11).Width = Int(.GetDrawFoul(4) / j * 75)
			lblRat2(12).Text = CStr(.GetDiscipline(4))
			pbRat2(12).Width = Int(.GetDiscipline(4) / j * 75)
			lblRat2(13).Text = CStr(.GetBballIQ(4))
			pbRat2(13).Width = Int(.GetBballIQ(4) / j * 75)
			If League.DisplayMode = 0 Then
				' Stamina in this column is computed from the same Endurance value as the first
				' column, so both columns always show the same stamina.
				iCnt = Int((.Endurance - 80) / 2)
				If iCnt < 1 Then iCnt = 1
				lblRat2(14).Text = CStr(iCnt)
				pbRat2(14).Width = Int(iCnt / j * 75)
			Else
				lblRat2(14).Text = CStr(.Endurance)
				pbRat2(14).Width = Int(.Endurance / 100 * 75)
			End If
		End With
		' The For statement resets iCnt to 0, so the stamina value stored in it earlier does not
		' affect this loop.
		For iCnt = 0 To 14
			lblRat(iCnt).Visible = True
			pbRat(iCnt).Visible = True
			lblRat2(iCnt).Visible = True
			pbRat2(iCnt).Visible = True
		Next iCnt
	End Sub
End Class
