''' <summary>
''' Keeps a ranked list per record kind for one team in slots 1 to 30 of AllTimeRecord, with slot 0
''' serving as the incoming or swap entry. Each clsTeamRecordInd slot carries one entry for every
''' record kind, and the three reordering methods move only the fields of the kind named by sRecord.
''' CascadeRecords inserts slot 0's entry at a rank, ReorderRecords removes the entry at a rank, and
''' OrderRecords sorts by value. All three index the array directly, so every slot they touch must
''' already exist, for example through Item.
''' </summary>
Public Class clsTeamRecord
    Public TeamID As Short
    ''' <summary>
    ''' Upper bound 30 gives 31 slots: slot 0 is scratch for inserts and swaps, and slots 1 to 30
    ''' hold the ranks.
    ''' </summary>
    Private AllTimeRecord(30) As clsTeamRecordInd

    Public Sub New() 'Constructor
        MyBase.New()
    End Sub 'New

    ''' <summary>
    ''' Reading an empty slot creates a fresh entry there, so reading every index 0 to 30 once
    ''' leaves no Nothing slot for the other methods; indexes outside 0 to 30 throw.
    ''' </summary>
    Default Public Property Item(ByVal iIndex As Short) As clsTeamRecordInd
        Get
            If AllTimeRecord(iIndex) Is Nothing Then
                AllTimeRecord(iIndex) = New clsTeamRecordInd
            End If
            Item = AllTimeRecord(iIndex)
        End Get
        Set(ByVal Value As clsTeamRecordInd)
            AllTimeRecord(iIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' Makes room at iSpot by copying each entry from slot 29 down to iSpot into the slot below it.
    ''' It runs bottom-up so nothing is overwritten before it is copied. Slot 30's old entry for
    ''' this record is lost, and slot 0's entry is then written at iSpot. For iSpot 28: slot 30 gets
    ''' 29, 29 gets 28, then 28 gets slot 0. With iSpot 30 the loop never runs and slot 0 simply
    ''' replaces slot 30.
    ''' </summary>
    Public Sub CascadeRecords(ByVal sRecord As String, ByVal iSpot As Short)
        Dim iLoop As Short

        For iLoop = 29 To iSpot Step -1
            AllTimeRecord(iLoop + 1).SetRecordFirstName(sRecord, AllTimeRecord(iLoop).GetRecordFirstName(sRecord))
            AllTimeRecord(iLoop + 1).SetRecordLastName(sRecord, AllTimeRecord(iLoop).GetRecordLastName(sRecord))
            AllTimeRecord(iLoop + 1).SetRecordHome(sRecord, AllTimeRecord(iLoop).GetRecordHome(sRecord))
            AllTimeRecord(iLoop + 1).SetRecordOpp(sRecord, AllTimeRecord(iLoop).GetRecordOpp(sRecord))
            AllTimeRecord(iLoop + 1).SetRecordTeam(sRecord, AllTimeRecord(iLoop).GetRecordTeam(sRecord))
            AllTimeRecord(iLoop + 1).SetRecordValue(sRecord, AllTimeRecord(iLoop).GetRecordValue(sRecord))
            AllTimeRecord(iLoop + 1).SetRecordYear(sRecord, AllTimeRecord(iLoop).GetRecordYear(sRecord))
        Next iLoop

        ' Slot 0 is not cleared, so afterwards it still holds the same entry as iSpot.
        AllTimeRecord(iSpot).SetRecordFirstName(sRecord, AllTimeRecord(0).GetRecordFirstName(sRecord))
        AllTimeRecord(iSpot).SetRecordLastName(sRecord, AllTimeRecord(0).GetRecordLastName(sRecord))
        AllTimeRecord(iSpot).SetRecordHome(sRecord, AllTimeRecord(0).GetRecordHome(sRecord))
        AllTimeRecord(iSpot).SetRecordOpp(sRecord, AllTimeRecord(0).GetRecordOpp(sRecord))
        AllTimeRecord(iSpot).SetRecordTeam(sRecord, AllTimeRecord(0).GetRecordTeam(sRecord))
        AllTimeRecord(iSpot).SetRecordValue(sRecord, AllTimeRecord(0).GetRecordValue(sRecord))
        AllTimeRecord(iSpot).SetRecordYear(sRecord, AllTimeRecord(0).GetRecordYear(sRecord))

    End Sub

    ''' <summary>
    ''' Removes the entry at iSpot by pulling each entry from iSpot+1 through 30 up one slot, in
    ''' ascending order so each source is read before it is overwritten. Slot 30 is not cleared, so
    ''' slots 29 and 30 end up holding the same entry. For iSpot 29: slot 29 gets 30 and slot 30
    ''' stays as it was.
    ''' </summary>
    Public Sub ReorderRecords(ByVal sRecord As String, ByVal iSpot As Short)
        Dim iLoop As Short

        For iLoop = iSpot To 29
            AllTimeRecord(iLoop).SetRecordFirstName(sRecord, AllTimeRecord(iLoop + 1).GetRecordFirstName(sRecord))
            AllTimeRecord(iLoop).SetRecordLastName(sRecord, AllTimeRecord(iLoop + 1).GetRecordLastName(sRecord))
            AllTimeRecord(iLoop).SetRecordHome(sRecord, AllTimeRecord(iLoop + 1).GetRecordHome(sRecord))
            AllTimeRecord(iLoop).SetRecordOpp(sRecord, AllTimeRecord(iLoop + 1).GetRecordOpp(sRecord))
            AllTimeRecord(iLoop).SetRecordTeam(sRecord, AllTimeRecord(iLoop + 1).GetRecordTeam(sRecord))
            AllTimeRecord(iLoop).SetRecordValue(sRecord, AllTimeRecord(iLoop + 1).GetRecordValue(sRecord))
            AllTimeRecord(iLoop).SetRecordYear(sRecord, AllTimeRecord(iLoop + 1).GetRecordYear(sRecord))
        Next iLoop

    End Sub

    ''' <summary>
    ''' Bubble-sorts slots 1 to 30 into descending order of the record's value in 30 full passes,
    ''' swapping adjacent entries through slot 0, whose earlier entry for this record is
    ''' overwritten. The strict less-than leaves equal values in their current order. Example:
    ''' values 5 and 9 in slots 1 and 2 become 9 and 5 on the first pass.
    ''' </summary>
    Public Sub OrderRecords(ByVal sRecord As String)
        Dim iLoop As Short, iLoop2 As Short

        For iLoop2 = 1 To 30
            For iLoop = 1 To 29
                If AllTimeRecord(iLoop).GetRecordValue(sRecord) < AllTimeRecord(iLoop + 1).GetRecordValue(sRecord) Then
                    AllTimeRecord(0).SetRecordFirstName(sRecord, AllTimeRecord(iLoop).GetRecordFirstName(sRecord))
                    AllTimeRecord(0).SetRecordLastName(sRecord, AllTimeRecord(iLoop).GetRecordLastName(sRecord))
                    AllTimeRecord(0).SetRecordHome(sRecord, AllTimeRecord(iLoop).GetRecordHome(sRecord))
                    AllTimeRecord(0).SetRecordOpp(sRecord, AllTimeRecord(iLoop).GetRecordOpp(sRecord))
                    AllTimeRecord(0).SetRecordTeam(sRecord, AllTimeRecord(iLoop).GetRecordTeam(sRecord))
                    AllTimeRecord(0).SetRecordValue(sRecord, AllTimeRecord(iLoop).GetRecordValue(sRecord))
                    AllTimeRecord(0).SetRecordYear(sRecord, AllTimeRecord(iLoop).GetRecordYear(sRecord))

                    AllTimeRecord(iLoop).SetRecordFirstName(sRecord, AllTimeRecord(iLoop + 1).GetRecordFirstName(sRecord))
                    AllTimeRecord(iLoop).SetRecordLastName(sRecord, AllTimeRecord(iLoop + 1).GetRecordLastName(sRecord))
                    AllTimeRecord(iLoop).SetRecordHome(sRecord, AllTimeRecord(iLoop + 1).GetRecordHome(sRecord))
                    AllTimeRecord(iLoop).SetRecordOpp(sRecord, AllTimeRecord(iLoop + 1).GetRecordOpp(sRecord))
                    AllTimeRecord(iLoop).SetRecordTeam(sRecord, AllTimeRecord(iLoop + 1).GetRecordTeam(sRecord))
                    AllTimeRecord(iLoop).SetRecordValue(sRecord, AllTimeRecord(iLoop + 1).GetRecordValue(sRecord))
                    AllTimeRecord(iLoop).SetRecordYear(sRecord, AllTimeRecord(iLoop + 1).GetRecordYear(sRecord))

                    AllTimeRecord(iLoop + 1).SetRecordFirstName(sRecord, AllTimeRecord(0).GetRecordFirstName(sRecord))
                    AllTimeRecord(iLoop + 1).SetRecordLastName(sRecord, AllTimeRecord(0).GetRecordLastName(sRecord))
                    AllTimeRecord(iLoop + 1).SetRecordHome(sRecord, AllTimeRecord(0).GetRecordHome(sRecord))
                    AllTimeRecord(iLoop + 1).SetRecordOpp(sRecord, AllTimeRecord(0).GetRecordOpp(sRecord))
                    AllTimeRecord(iLoop + 1).SetRecordTeam(sRecord, AllTimeRecord(0).GetRecordTeam(sRecord))
                    AllTimeRecord(iLoop + 1).SetRecordValue(sRecord, AllTimeRecord(0).GetRecordValue(sRecord))
                    AllTimeRecord(iLoop + 1).SetRecordYear(sRecord, AllTimeRecord(0).GetRecordYear(sRecord))
                End If
            Next iLoop
        Next iLoop2

    End Sub

End Class
