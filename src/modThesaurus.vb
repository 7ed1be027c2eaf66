''' <summary>
''' Maps one of three fixed keywords to a randomly picked phrase, so repeated calls with the same
''' word can give varied wording. Each keyword branch draws one uniform index with Rnd, scales it to
''' the size of that branch's list and looks the index up in a nested Select Case. No state is kept
''' between calls beyond the shared Rnd generator, so calls need no particular order.
''' </summary>
Module modThesaurus
    ''' <summary>
    ''' Returns a random synonym for "defeat", "blowout" or "upset", or "" for any other word,
    ''' including an empty or Nothing string. sWord is only read, never changed.
    ''' </summary>
    Public Function GetSynonym(ByRef sWord As String) As String
        'Returns a synonym for the passed word
        Dim i As Short
        ' Matching is on the whole string under the Option Compare setting in effect. Under the
        ' default Binary compare it is case-sensitive and trims nothing, so "Defeat" or "defeat "
        ' with a trailing space falls to the final Case Else.
        Select Case sWord
            ' Each keyword branch calls Rnd exactly once, so one call to this function advances
            ' the shared random sequence by one value.
            Case "defeat"
                ' Rnd() is in [0, 1), so this gives 1 to 23 with equal odds; e.g. Rnd() = 0.5
                ' gives Int(11.5) + 1 = 12, "overpower". The multiplier must equal the number of
                ' cases: when adding a synonym, raise it too, or the new entry is never picked.
                i = Int(Rnd() * 23) + 1
                ' Every branch below, each Case Else and the outer Case Else all assign
                ' GetSynonym, so the function never returns Nothing. i takes the Single from Int
                ' narrowed to Short, and 1 to 23 fits easily.
                Select Case i
                    Case 1
                        ' The keyword itself is one of the 23 picks, so about one call in 23
                        ' returns "defeat" unchanged.
                        GetSynonym = "defeat"
                    Case 2
                        GetSynonym = "KO"
                    Case 3
                        GetSynonym = "beat"
                    Case 4
                        GetSynonym = "best"
                    Case 5
                        GetSynonym = "halt"
                    Case 6
                        GetSynonym = "down"
                    Case 7
                        GetSynonym = "prevail over"
                    Case 8
                        GetSynonym = "drop"
                    Case 9
                        GetSynonym = "topple"
                    Case 10
                        GetSynonym = "roll past"
                    Case 11
                        GetSynonym = "outplay"
                    Case 12
                        GetSynonym = "overpower"
                    Case 13
                        GetSynonym = "conquer"
                    Case 14
                        GetSynonym = "finish off"
                    Case 15
                        GetSynonym = "edge"
                    Case 16
                        GetSynonym = "victorious over"
                    Case 17
                        GetSynonym = "edge out"
                    Case 18
                        GetSynonym = "foil"
                    Case 19
                        GetSynonym = "thwart"
                    Case 20
                        GetSynonym = "nix"
                    Case 21
                        GetSynonym = "stop"
                    Case 22
                        GetSynonym = "stall"
                    Case 23
                        ' The top of the range: it is chosen when Rnd() is at least 22/23, about
                        ' 0.9565, since only then does Int(Rnd() * 23) reach 22.
                        GetSynonym = "triumph over"
                    ' Reached only if the multiplier and the case list drift apart; it falls back
                    ' to the word itself.
                    Case Else
                        GetSynonym = "defeat"
                End Select
            Case "blowout"
                ' Same scheme with 33 entries; the word itself is not among them, only "blow out",
                ' so "blowout" comes back only through Case Else.
                i = Int(Rnd() * 33) + 1
                ' Worked example: Rnd() = 0.99 gives Int(32.67) + 1 = 33, "school"; Rnd() = 0
                ' gives Int(0) + 1 = 1, "blow out".
                Select Case i
                    Case 1
                        ' This is the spaced form of the keyword, and it comes up with odds of 1
                        ' in 33.
                        GetSynonym = "blow out"
                    Case 2
                        GetSynonym = "beat up"
                    Case 3
                        GetSynonym = "crush"
                    Case 4
                        GetSynonym = "decimate"
                    Case 5
                        GetSynonym = "demolish"
                    Case 6
                        GetSynonym = "mow down"
                    Case 7
                        GetSynonym = "obliterate"
                    Case 8
                        GetSynonym = "run over"
                    Case 9
                        GetSynonym = "steamroll"
                    Case 10
                        GetSynonym = "torpedo"
                    Case 11
                        GetSynonym = "trash"
                    Case 12
                        GetSynonym = "slaughter"
                    Case 13
                        GetSynonym = "smash"
                    Case 14
                        GetSynonym = "whip"
                    Case 15
                        GetSynonym = "wipe out"
                    Case 16
                        GetSynonym = "clobber"
                    Case 17
                        GetSynonym = "drub"
                    Case 18
                        GetSynonym = "lambaste"
                    Case 19
                        GetSynonym = "paste"
                    Case 20
                        GetSynonym = "pound"
                    Case 21
                        GetSynonym = "pulverize"
                    Case 22
                        GetSynonym = "thrash"
                    Case 23
                        GetSynonym = "trounce"
                    Case 24
                        GetSynonym = "wallop"
                    Case 25
                        GetSynonym = "wax"
                    Case 26
                        GetSynonym = "whack"
                    Case 27
                        GetSynonym = "beat down"
                    Case 28
                        GetSynonym = "own"
                    Case 29
                        GetSynonym = "dominate"
                    Case 30
                        GetSynonym = "squash"
                    Case 31
                        GetSynonym = "skunk"
                    Case 32
                        GetSynonym = "rout"
                    Case 33
                        GetSynonym = "school"
                    Case Else
                        GetSynonym = "blowout"
                End Select
            Case "upset"
                ' Same scheme with 16 entries, the word itself first.
                i = Int(Rnd() * 16) + 1
                ' Worked example: Rnd() = 0.2 gives Int(3.2) + 1 = 4, "stun"; Rnd() = 0.95 gives
                ' Int(15.2) + 1 = 16, "put away".
                Select Case i
                    Case 1
                        ' As with "defeat", the keyword itself is a possible pick, about one call
                        ' in 16.
                        GetSynonym = "upset"
                    Case 2
                        GetSynonym = "surprise"
                    Case 3
                        GetSynonym = "shock"
                    Case 4
                        GetSynonym = "stun"
                    Case 5
                        GetSynonym = "daze"
                    Case 6
                        GetSynonym = "shake up"
                    Case 7
                        GetSynonym = "startle"
                    Case 8
                        GetSynonym = "perplex"
                    Case 9
                        GetSynonym = "boggle"
                    Case 10
                        GetSynonym = "floor"
                    Case 11
                        GetSynonym = "dazzle"
                    Case 12
                        GetSynonym = "amaze"
                    Case 13
                        GetSynonym = "mystify"
                    Case 14
                        GetSynonym = "puzzle"
                    Case 15
                        GetSynonym = "stump"
                    Case 16
                        GetSynonym = "put away"
                    Case Else
                        GetSynonym = "upset"
                End Select
            ' Unknown words return without calling Rnd, so they leave the random sequence where it
            ' was. Keywords that differ only in case or spacing also land here under Binary
            ' comparison.
            Case Else
                GetSynonym = ""
        End Select
    End Function

End Module
