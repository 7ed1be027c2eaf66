' Shows one player's card as an MDI child form, with the designer's picture boxes, labels, grids
' and image lists declared as WithEvents fields. The constructor builds the controls, attaches the
' form to frmBackground and forces both grids to create their windows so later grid setup is not
' undone. The button handlers each play the interface beep and then toggle visibility: awards and
' transactions text swap places, and the game log panel opens and closes.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class frmPlayerCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds designer-created components that are not controls, such as the three ImageLists, so
    ''' they can be disposed with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
        ' Under Mono a bound grid remakes its columns when its window is made, and making the form
        ' an MDI child remakes the windows; both happen here, before FormatCard sets up the grids.
        MdiParent = frmBackground
        ' Any other grid that later setup formats would need to be added to this array, or its
        ' columns could be rebuilt after formatting.
        For Each oGrid As DataGridView In New DataGridView() {StatsGrid, GameLogGrid}
            ' Reading Handle makes WinForms create the grid's window now, while still in the
            ' constructor, rather than when the form is first shown; the value itself is
            ' discarded.
            Dim hWnd As IntPtr = oGrid.Handle
        Next
    End Sub

    ''' <summary>
    ''' Ten profile picture boxes, numbered 1 to 10 but declared out of order, so their order here
    ''' means nothing.
    ''' </summary>
    Friend WithEvents imgProfile1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgProfile6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgShot3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgShot2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgShot1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Four shot picture boxes, numbered 0 to 3.
    ''' </summary>
    Friend WithEvents imgShot0 As System.Windows.Forms.PictureBox
    Friend WithEvents labStrengths As System.Windows.Forms.Label
    Friend WithEvents StatsGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents labContract5 As System.Windows.Forms.Label
    Friend WithEvents labContract4 As System.Windows.Forms.Label
    Friend WithEvents labContract3 As System.Windows.Forms.Label
    Friend WithEvents labContract2 As System.Windows.Forms.Label
    Friend WithEvents labContract1 As System.Windows.Forms.Label
    Friend WithEvents labContract7 As System.Windows.Forms.Label
    Friend WithEvents labContract6 As System.Windows.Forms.Label
    Friend WithEvents labOptEligible As System.Windows.Forms.Label
    Friend WithEvents labExtEligible As System.Windows.Forms.Label
    Friend WithEvents labBirdYears As System.Windows.Forms.Label
    Friend WithEvents imgNoRatings As System.Windows.Forms.PictureBox
    Friend WithEvents fraGameLogs As System.Windows.Forms.Panel
    Friend WithEvents imgLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents GameLogGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GameLogGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents imgPotentialRating14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating6 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgPotentialRating1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Fifteen potential-rating picture boxes, numbered 0 to 14.
    ''' </summary>
    Friend WithEvents imgPotentialRating0 As System.Windows.Forms.PictureBox
    Friend WithEvents butCloseLogs As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents BackImages As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Index 0 is the resting image of butGameLogs and index 1 the pressed one, as used in
    ''' butFullStats_MouseDown.
    ''' </summary>
    Friend WithEvents LogImages As System.Windows.Forms.ImageList
    Friend WithEvents NextImages As System.Windows.Forms.ImageList
    Friend WithEvents butPrevPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents butNextPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents butGameLogs As System.Windows.Forms.PictureBox
    Friend WithEvents butAwards As System.Windows.Forms.Button
    Friend WithEvents butHistory As System.Windows.Forms.Button
    Friend WithEvents imgFlag As System.Windows.Forms.PictureBox
    Friend WithEvents butFullStats As System.Windows.Forms.PictureBox
    Friend WithEvents fraStats As System.Windows.Forms.Panel
    Friend WithEvents butCloseStats As System.Windows.Forms.Button
    Friend WithEvents butPostSeason As System.Windows.Forms.Button
    Friend WithEvents butRegSeason As System.Windows.Forms.Button
    Friend WithEvents StatsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents labASG As System.Windows.Forms.Label
    Friend WithEvents labTitles As System.Windows.Forms.Label
    Friend WithEvents labRightsHeld As System.Windows.Forms.Label

    ''' <summary>
    ''' Mirror of butHistory_Click: the awards and transactions text boxes are shown one at a time,
    ''' and each button shows its own box while hiding the other.
    ''' </summary>
    Private Sub butAwards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAwards.Click
        ' if the awards button is pressed, remove the history and show the awards
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.txtAwards.Visible = True
        Me.txtTransactions.Visible = False
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        ' make the form disappear
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swaps butGameLogs to the pressed image for the span of the PSDoevents call, restores the
    ''' resting image, then opens the game log panel.
    ''' </summary>
    Private Sub butFullStats_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' show the gamelogs in an easy and painfree way
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' The swap happens before PSDoevents so the pressed image is in place while that call
        ' runs; it is restored right after.
        Me.butGameLogs.Image = LogImages.Images(1)
        PSDoevents()
        Me.butGameLogs.Image = LogImages.Images(0)
        ' The panel stays open until butCloseLogs_Click hides it again.
        fraGameLogs.Visible = True
    End Sub

    Private Sub butCloseLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseLogs.Click
        ' put away the gamelog thingy
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' This only hides the panel; the next open shows the same panel again with whatever it
        ' still holds.
        fraGameLogs.Visible = False
    End Sub


    ''' <summary>
    ''' Reverses butAwards_Click, so pressing either button twice in a row leaves the same box
    ''' showing.
    ''' </summary>
    Private Sub butHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butHistory.Click
        ' make the awards disappear and show the transactions
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        Me.txtAwards.Visible = False
        Me.txtTransactions.Visible = True
    End Sub


End Class
