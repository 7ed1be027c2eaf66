' Finds new single-season highs by walking every player on three groups of teams and comparing his
' season totals with stored team and league records. Teams 1 to League.NumTeams are read from
' CurrentStatsList and tested against league 1. Teams 33 to 48 are read from DLeagueStatsList
' against league 2, and teams 49 to 120 from CurrentStatsList against league 3, the last group
' only when League.IgnoreForeign is False. Each stat is tested against the team's record, found by
' TeamID, and then the league's, and EndPlayerSeasonRecord is called for each one beaten. The stat
' lists must hold finished season totals before this runs.
Imports TORMETIX.modGlobal
Imports System.Drawing.Color

Partial Public Class CEndSeason
    ''' <summary>
    ''' Runs the same seventeen checks for every player: six shooting totals, three shooting
    ''' percentages, and eight other totals from Points to Games. TeamList must hold entries through
    ''' 48, and through 120 when foreign leagues are used. LeagueSeasonRecordList needs items 1 and
    ''' 2, plus 3 in that case, and every TeamID read here must be a valid key into
    ''' TeamSeasonRecordList. The method returns nothing; any record change happens only through the
    ''' EndPlayerSeasonRecord calls.
    ''' </summary>
    Private Sub sbEndSeasonStats()

        'Check for season highs for players
        Dim i As Short
        Dim j As Short
        Dim k As Short
        ' v is a Double so one variable can hold both whole totals and the shooting ratios; an
        ' integer type would round a ratio such as 0.512 to a whole number and lose the percentage
        ' entirely.
        Dim v As Double
        ' The first group is bounded by League.NumTeams, unlike the two later groups, whose team
        ' ranges are fixed numbers.
        For i = 1 To League.NumTeams
            ' A team whose NumPlayers is zero skips this inner loop and contributes nothing.
            For j = 1 To TeamList.Item(i).NumPlayers
                ' k is the player's key. It is used both to read his stats and as the player
                ' argument to EndPlayerSeasonRecord. Because it is a Short, the key must stay within
                ' 32767.
                k = TeamList.Item(i).GetCurrentPlayers(j)
                ' Stats are looked up by the player's key, so the With block reads whichever row
                ' the key selects in CurrentStatsList, whatever roster slot j he holds.
                With CurrentStatsList.Item(k)
                    ' Every test uses a strict greater-than, so a player who only ties a record
                    ' leaves it alone: with a stored team FGM of 700, a player with 700 triggers
                    ' no call, while 701 does.
                    v = .FGM
                    ' The stored record is read again for every comparison instead of being cached
                    ' before the loop. Whatever EndPlayerSeasonRecord stores for one player is therefore
                    ' the value the next player on the team, or in the league, must beat.
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FGM") Then EndPlayerSeasonRecord("FGM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    ' League highs are passed with the league number (1 here) in the position
                    ' where team highs pass TeamID. The last string argument tells EndPlayerSeasonRecord
                    ' which of the two it is getting.
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("FGM") Then EndPlayerSeasonRecord("FGM", k, 1, CDbl(v), "season", "league")
                    ' The team and league checks are independent: a total can beat the team record
                    ' without beating the league one, or beat both, in which case
                    ' EndPlayerSeasonRecord is called twice with different scope arguments.
                    v = .FGA
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FGA") Then EndPlayerSeasonRecord("FGA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("FGA") Then EndPlayerSeasonRecord("FGA", k, 1, CDbl(v), "season", "league")
                    v = .FTM
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FTM") Then EndPlayerSeasonRecord("FTM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("FTM") Then EndPlayerSeasonRecord("FTM", k, 1, CDbl(v), "season", "league")
                    v = .FTA
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FTA") Then EndPlayerSeasonRecord("FTA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("FTA") Then EndPlayerSeasonRecord("FTA", k, 1, CDbl(v), "season", "league")
                    ' The record keys do not always match the field names: FG3PM and FG3PA are
                    ' stored under "3PM" and "3PA", G under "Games", and the two rebound fields
                    ' under one "Rebounds" key. Anyone adding a stat must keep the key given to
                    ' GetRecordValue and to EndPlayerSeasonRecord identical.
                    v = .FG3PM
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3PM") Then EndPlayerSeasonRecord("3PM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("3PM") Then EndPlayerSeasonRecord("3PM", k, 1, CDbl(v), "season", "league")
                    v = .FG3PA
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3PA") Then EndPlayerSeasonRecord("3PA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("3PA") Then EndPlayerSeasonRecord("3PA", k, 1, CDbl(v), "season", "league")
                    ' Only players with more than 315 field-goal attempts get a real FG%; everyone
                    ' else gets 0. For 160 makes on 316 attempts, v = 160 / 316 ≈ 0.506, while 200
                    ' of 315 gives 0 because 315 is not above the limit. The check also keeps the
                    ' division away from a zero denominator.
                    If .FGA > 315 Then v = .FGM / .FGA Else v = 0
                    ' The percentage is passed as v directly, while the counting stats are wrapped
                    ' in CDbl. Since v is already a Double, both hand EndPlayerSeasonRecord the same
                    ' kind of value.
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FG%") Then EndPlayerSeasonRecord("FG%", k, TeamList.Item(i).TeamID, v, "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("FG%") Then EndPlayerSeasonRecord("FG%", k, 1, v, "season", "league")
                    ' Free-throw percentage uses a lower limit of more than 175 attempts: 150 of
                    ' 176 gives v ≈ 0.852, while 150 of 175 gives 0.
                    If .FTA > 175 Then v = .FTM / .FTA Else v = 0
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FT%") Then EndPlayerSeasonRecord("FT%", k, TeamList.Item(i).TeamID, v, "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("FT%") Then EndPlayerSeasonRecord("FT%", k, 1, v, "season", "league")
                    ' Three-point percentage uses the same 175-attempt limit as free throws,
                    ' applied to FG3PA; 70 of 180 gives v ≈ 0.389.
                    If .FG3PA > 175 Then v = .FG3PM / .FG3PA Else v = 0
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3P%") Then EndPlayerSeasonRecord("3P%", k, TeamList.Item(i).TeamID, v, "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("3P%") Then EndPlayerSeasonRecord("3P%", k, 1, v, "season", "league")
                    ' From here the tests return to plain totals, so v again holds a whole number
                    ' stored as a Double.
                    v = .Points
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Points") Then EndPlayerSeasonRecord("Points", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("Points") Then EndPlayerSeasonRecord("Points", k, 1, CDbl(v), "season", "league")
                    v = .Assists
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Assists") Then EndPlayerSeasonRecord("Assists", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("Assists") Then EndPlayerSeasonRecord("Assists", k, 1, CDbl(v), "season", "league")
                    ' Rebounds has no single field; it is rebuilt from defensive plus offensive
                    ' boards, so 250 DRebs and 110 ORebs compare as 360.
                    v = .DRebs + .ORebs
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Rebounds") Then EndPlayerSeasonRecord("Rebounds", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("Rebounds") Then EndPlayerSeasonRecord("Rebounds", k, 1, CDbl(v), "season", "league")
                    v = .Steals
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Steals") Then EndPlayerSeasonRecord("Steals", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("Steals") Then EndPlayerSeasonRecord("Steals", k, 1, CDbl(v), "season", "league")
                    v = .Blocks
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Blocks") Then EndPlayerSeasonRecord("Blocks", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("Blocks") Then EndPlayerSeasonRecord("Blocks", k, 1, CDbl(v), "season", "league")
                    v = .DoubleDoubles
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("DoubleDoubles") Then EndPlayerSeasonRecord("DoubleDoubles", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("DoubleDoubles") Then EndPlayerSeasonRecord("DoubleDoubles", k, 1, CDbl(v), "season", "league")
                    v = .TripleDoubles
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("TripleDoubles") Then EndPlayerSeasonRecord("TripleDoubles", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("TripleDoubles") Then EndPlayerSeasonRecord("TripleDoubles", k, 1, CDbl(v), "season", "league")
                    ' Games is the last check for each player; after it the With block ends and
                    ' the next roster slot is read.
                    v = .G
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Games") Then EndPlayerSeasonRecord("Games", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(1)(30).GetRecordValue("Games") Then EndPlayerSeasonRecord("Games", k, 1, CDbl(v), "season", "league")
                End With
            Next
        Next

        ' The second group is a fixed range of 16 team positions, 33 to 48, whose players are read
        ' from DLeagueStatsList and tested against league 2. It runs regardless of League.NumTeams
        ' and of IgnoreForeign. Team records still come from TeamSeasonRecordList by TeamID, the
        ' same store the first group uses.
        For i = 33 To 48
            For j = 1 To TeamList.Item(i).NumPlayers
                k = TeamList.Item(i).GetCurrentPlayers(j)
                ' Here the key k indexes DLeagueStatsList instead of CurrentStatsList, so this
                ' group's numbers come from that separate list.
                With DLeagueStatsList.Item(k)
                    v = .FGM
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FGM") Then EndPlayerSeasonRecord("FGM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    ' League highs for this group are read and written under league 2, so they
                    ' never compete with league 1's records.
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("FGM") Then EndPlayerSeasonRecord("FGM", k, 2, CDbl(v), "season", "league")
                    v = .FGA
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FGA") Then EndPlayerSeasonRecord("FGA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("FGA") Then EndPlayerSeasonRecord("FGA", k, 2, CDbl(v), "season", "league")
                    v = .FTM
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FTM") Then EndPlayerSeasonRecord("FTM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("FTM") Then EndPlayerSeasonRecord("FTM", k, 2, CDbl(v), "season", "league")
                    v = .FTA
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FTA") Then EndPlayerSeasonRecord("FTA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("FTA") Then EndPlayerSeasonRecord("FTA", k, 2, CDbl(v), "season", "league")
                    v = .FG3PM
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3PM") Then EndPlayerSeasonRecord("3PM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("3PM") Then EndPlayerSeasonRecord("3PM", k, 2, CDbl(v), "season", "league")
                    v = .FG3PA
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3PA") Then EndPlayerSeasonRecord("3PA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("3PA") Then EndPlayerSeasonRecord("3PA", k, 2, CDbl(v), "season", "league")
                    ' The percentage limits match the first group: more than 315 field-goal
                    ' attempts, more than 175 free throws and more than 175 three-point attempts;
                    ' below them v is 0.
                    If .FGA > 315 Then v = .FGM / .FGA Else v = 0
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FG%") Then EndPlayerSeasonRecord("FG%", k, TeamList.Item(i).TeamID, v, "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("FG%") Then EndPlayerSeasonRecord("FG%", k, 2, v, "season", "league")
                    If .FTA > 175 Then v = .FTM / .FTA Else v = 0
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FT%") Then EndPlayerSeasonRecord("FT%", k, TeamList.Item(i).TeamID, v, "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("FT%") Then EndPlayerSeasonRecord("FT%", k, 2, v, "season", "league")
                    If .FG3PA > 175 Then v = .FG3PM / .FG3PA Else v = 0
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3P%") Then EndPlayerSeasonRecord("3P%", k, TeamList.Item(i).TeamID, v, "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("3P%") Then EndPlayerSeasonRecord("3P%", k, 2, v, "season", "league")
                    v = .Points
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Points") Then EndPlayerSeasonRecord("Points", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("Points") Then EndPlayerSeasonRecord("Points", k, 2, CDbl(v), "season", "league")
                    v = .Assists
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Assists") Then EndPlayerSeasonRecord("Assists", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("Assists") Then EndPlayerSeasonRecord("Assists", k, 2, CDbl(v), "season", "league")
                    ' Rebounds again combine both fields, so 180 defensive and 70 offensive
                    ' compare as 250.
                    v = .DRebs + .ORebs
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Rebounds") Then EndPlayerSeasonRecord("Rebounds", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("Rebounds") Then EndPlayerSeasonRecord("Rebounds", k, 2, CDbl(v), "season", "league")
                    v = .Steals
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Steals") Then EndPlayerSeasonRecord("Steals", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("Steals") Then EndPlayerSeasonRecord("Steals", k, 2, CDbl(v), "season", "league")
                    v = .Blocks
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Blocks") Then EndPlayerSeasonRecord("Blocks", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("Blocks") Then EndPlayerSeasonRecord("Blocks", k, 2, CDbl(v), "season", "league")
                    v = .DoubleDoubles
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("DoubleDoubles") Then EndPlayerSeasonRecord("DoubleDoubles", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("DoubleDoubles") Then EndPlayerSeasonRecord("DoubleDoubles", k, 2, CDbl(v), "season", "league")
                    v = .TripleDoubles
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("TripleDoubles") Then EndPlayerSeasonRecord("TripleDoubles", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("TripleDoubles") Then EndPlayerSeasonRecord("TripleDoubles", k, 2, CDbl(v), "season", "league")
                    v = .G
                    If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Games") Then EndPlayerSeasonRecord("Games", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                    If v > LeagueSeasonRecordList.Item(2)(30).GetRecordValue("Games") Then EndPlayerSeasonRecord("Games", k, 2, CDbl(v), "season", "league")
                End With
            Next
        Next

        ' When League.IgnoreForeign is True the whole third group is skipped, so league 3 records
        ' and the records of teams 49 to 120 stay as they were.
        If Not League.IgnoreForeign Then        'check for foreign records if we're using foreign lg

            ' The third group covers 72 team positions, 49 to 120, and like the first group reads
            ' CurrentStatsList; only the league number, 3, sets its league highs apart.
            For i = 49 To 120
                For j = 1 To TeamList.Item(i).NumPlayers
                    k = TeamList.Item(i).GetCurrentPlayers(j)
                    With CurrentStatsList.Item(k)
                        v = .FGM
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FGM") Then EndPlayerSeasonRecord("FGM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        ' League highs for these teams are tested and stored under league 3.
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("FGM") Then EndPlayerSeasonRecord("FGM", k, 3, CDbl(v), "season", "league")
                        v = .FGA
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FGA") Then EndPlayerSeasonRecord("FGA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("FGA") Then EndPlayerSeasonRecord("FGA", k, 3, CDbl(v), "season", "league")
                        v = .FTM
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FTM") Then EndPlayerSeasonRecord("FTM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("FTM") Then EndPlayerSeasonRecord("FTM", k, 3, CDbl(v), "season", "league")
                        v = .FTA
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FTA") Then EndPlayerSeasonRecord("FTA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("FTA") Then EndPlayerSeasonRecord("FTA", k, 3, CDbl(v), "season", "league")
                        v = .FG3PM
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3PM") Then EndPlayerSeasonRecord("3PM", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("3PM") Then EndPlayerSeasonRecord("3PM", k, 3, CDbl(v), "season", "league")
                        v = .FG3PA
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3PA") Then EndPlayerSeasonRecord("3PA", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("3PA") Then EndPlayerSeasonRecord("3PA", k, 3, CDbl(v), "season", "league")
                        ' Same qualifying limits as the other groups; a player below them gets v =
                        ' 0 for that percentage.
                        If .FGA > 315 Then v = .FGM / .FGA Else v = 0
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FG%") Then EndPlayerSeasonRecord("FG%", k, TeamList.Item(i).TeamID, v, "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("FG%") Then EndPlayerSeasonRecord("FG%", k, 3, v, "season", "league")
                        If .FTA > 175 Then v = .FTM / .FTA Else v = 0
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("FT%") Then EndPlayerSeasonRecord("FT%", k, TeamList.Item(i).TeamID, v, "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("FT%") Then EndPlayerSeasonRecord("FT%", k, 3, v, "season", "league")
                        If .FG3PA > 175 Then v = .FG3PM / .FG3PA Else v = 0
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("3P%") Then EndPlayerSeasonRecord("3P%", k, TeamList.Item(i).TeamID, v, "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("3P%") Then EndPlayerSeasonRecord("3P%", k, 3, v, "season", "league")
                        v = .Points
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Points") Then EndPlayerSeasonRecord("Points", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("Points") Then EndPlayerSeasonRecord("Points", k, 3, CDbl(v), "season", "league")
                        v = .Assists
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Assists") Then EndPlayerSeasonRecord("Assists", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("Assists") Then EndPlayerSeasonRecord("Assists", k, 3, CDbl(v), "season", "league")
                        ' Rebounds are summed from both fields here too before comparison.
                        v = .DRebs + .ORebs
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Rebounds") Then EndPlayerSeasonRecord("Rebounds", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("Rebounds") Then EndPlayerSeasonRecord("Rebounds", k, 3, CDbl(v), "season", "league")
                        v = .Steals
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Steals") Then EndPlayerSeasonRecord("Steals", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("Steals") Then EndPlayerSeasonRecord("Steals", k, 3, CDbl(v), "season", "league")
                        v = .Blocks
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Blocks") Then EndPlayerSeasonRecord("Blocks", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("Blocks") Then EndPlayerSeasonRecord("Blocks", k, 3, CDbl(v), "season", "league")
                        v = .DoubleDoubles
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("DoubleDoubles") Then EndPlayerSeasonRecord("DoubleDoubles", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("DoubleDoubles") Then EndPlayerSeasonRecord("DoubleDoubles", k, 3, CDbl(v), "season", "league")
                        v = .TripleDoubles
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("TripleDoubles") Then EndPlayerSeasonRecord("TripleDoubles", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("TripleDoubles") Then EndPlayerSeasonRecord("TripleDoubles", k, 3, CDbl(v), "season", "league")
                        ' Games closes the checks for the last group; when these loops end the
                        ' method returns.
                        v = .G
                        If v > TeamSeasonRecordList.Item(TeamList.Item(i).TeamID)(30).GetRecordValue("Games") Then EndPlayerSeasonRecord("Games", k, TeamList.Item(i).TeamID, CDbl(v), "season", "team")
                        If v > LeagueSeasonRecordList.Item(3)(30).GetRecordValue("Games") Then EndPlayerSeasonRecord("Games", k, 3, CDbl(v), "season", "league")
                    End With
                Next
            Next

        End If

    End Sub

End Class ' END CLASS DEFINITION CEndSeason
