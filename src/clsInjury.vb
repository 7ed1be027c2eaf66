''' <summary>
''' Describes one injury type: an ID, a code, MaxTime and a Short Eff value for each rating from
''' scoring through endurance, with the name kept private behind GetInjuryName and SetInjuryName.
''' </summary>
Public Class clsInjury
    Public InjuryID As Short
    Private m_sInjuryName As String
    Public InjuryCode As Short
    Public MaxTime As Short
    Public EffScoring As Short
    Public EffHandling As Short
    Public EffPassing As Short
    Public EffRebounding As Short
    Public EffDefense As Short
    Public EffShooting As Short
    Public EffBlocking As Short
    Public EffStealing As Short
    Public EffEndurance As Short
    Public Function GetInjuryName() As String
        GetInjuryName = m_sInjuryName
    End Function
    Public Sub SetInjuryName(ByVal sInjuryName As String)
        m_sInjuryName = sInjuryName
    End Sub
End Class
