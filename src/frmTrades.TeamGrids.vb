Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    Friend WithEvents Team1Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Team2Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Team2TradeBlock As System.Windows.Forms.DataGridView
    Friend WithEvents txtCPUOffer As System.Windows.Forms.TextBox
    Friend WithEvents txtTeam1NumTrade As System.Windows.Forms.TextBox
    Friend WithEvents txtTeam1Value As System.Windows.Forms.TextBox
    Friend WithEvents txtSelectedPlayer As System.Windows.Forms.TextBox
    Friend WithEvents txtTeam2NumTrade As System.Windows.Forms.TextBox
    Friend WithEvents txtTeam2Value As System.Windows.Forms.TextBox
    Friend WithEvents Team1GridSource As System.Windows.Forms.BindingSource
    Friend WithEvents Team1TradeBlockSource As System.Windows.Forms.BindingSource
    Friend WithEvents Team1TradeGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents Team2GridSource As System.Windows.Forms.BindingSource
    Friend WithEvents Team2TradeBlockSource As System.Windows.Forms.BindingSource
    Friend WithEvents Team2TradeGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents butTeam1AddTrade As System.Windows.Forms.Button
    Friend WithEvents butTeam1RemoveTrade As System.Windows.Forms.Button
    Friend WithEvents butTeam1AddBlock As System.Windows.Forms.Button
    Friend WithEvents butTeam1RemoveBlock As System.Windows.Forms.Button
    Friend WithEvents butTeam2AddTrade As System.Windows.Forms.Button
    Friend WithEvents butTeam2RemoveTrade As System.Windows.Forms.Button
    Friend WithEvents butTeam2AddBlock As System.Windows.Forms.Button
    Friend WithEvents butTeam2RemoveBlock As System.Windows.Forms.Button

    ''' <summary>
    ''' InitLoad is ggu: False until FormatPage has filled both combos and built the grids. While it
    ''' is False, both team combo handlers skip DoTeamSelected, so any selection change made during
    ''' that time leaves the screen unchanged.
    ''' </summary>
    Private ReadOnly Property InitLoad As Boolean
        Get
            Return ggu
        End Get
    End Property

    ''' <summary>
    ''' This handler passes 1 and the second combo's handler passes 2, so the argument tells
    ''' DoTeamSelected which side's combo changed.
    ''' </summary>
    Private Sub cmbTeam1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTeam1.SelectedIndexChanged
        If InitLoad Then
            DoTeamSelected(1)
        End If
    End Sub

    ''' <summary>
    ''' This must stay gated by the same InitLoad check as the first combo so both sides start
    ''' responding together.
    ''' </summary>
    Private Sub cmbTeam2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTeam2.SelectedIndexChanged
        If InitLoad Then
            DoTeamSelected(2)
        End If
    End Sub

End Class
