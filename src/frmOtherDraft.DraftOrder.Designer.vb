Partial Class frmOtherDraft
    Inherits System.Windows.Forms.Form

    Friend WithEvents labTeamOrder29 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder28 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder27 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder26 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder25 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder24 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder23 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder22 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder21 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder20 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder19 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder18 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder17 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder16 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder15 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder14 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder13 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder12 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder11 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder10 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder9 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder8 As System.Windows.Forms.Label
    Friend WithEvents labTeamOrder7 As System.Windows.Forms.Label
    Friend WithEvents labSwapInfo As System.Windows.Forms.Label
    Friend WithEvents labCurrPickLabel As System.Windows.Forms.Label
    Friend WithEvents DraftGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents DraftGrid As System.Windows.Forms.DataGridView
End Class
