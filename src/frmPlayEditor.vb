Public Class frmPlayEditor

    'VARIABLE DECLARATION
    Private TotalStages As Short 'Current total stages in a playbook
    Private CurrentStage As Short 'current stage counter for game
    ''' <summary>
    ''' Indexed by player 1 to 5 and stage 1 to 10, and index 0 of both is unused. Each value is a
    ''' spot number 1 to 15, and 0 means the player is not placed in that stage.
    ''' </summary>
    Private Offense(5, 10) As Short 'Array for all O/D player locations each stage
    ''' <summary>
    ''' Holds the cmbAction index: 0 is Pass and 1 is Dribble.
    ''' </summary>
    Private PlayAction(10) As Short 'Remembers the action taken on each stage (pass , dribble , screen)
    ''' <summary>
    ''' For a pass this is a player number 1 to 5. For a dribble it is the spot number 1 to 15 that
    ''' the ball handler moves to.
    ''' </summary>
    Private PlayReceipt(10) As Short 'Remembers the intended target of each action
    Private BallHandler As Short 'Current ball carrier
    Private TotalTicks As Short 'Animation tick counter
    Private PlayerClicked As Short 'Player selected for placement
    Private CurrentPlay As Short
    Private lstValues As ArrayList = New ArrayList
    Private LabArray() As System.Windows.Forms.Label ' default amount
    Private imgArray() As System.Windows.Forms.PictureBox 'default amount
    Private imgSpots() As System.Windows.Forms.PictureBox 'default amount

    Private Sub frmPlayEditor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Forces form to the MDI Child Background
        Me.MdiParent = frmBackground

        '----- Center Playbook Selection Window
        fraPlaybook.Left = frmBackground.Width / 2 - fraPlaybook.Width / 2
        fraPlaybook.Top = Me.Height / 2 - fraPlaybook.Height / 2

        ' Later loops index these arrays from 1 up to 10, 5 and 15.
        LabArray = ControlArrayUtils.getControlArrayPanel(Me, fraPlaybook, "labPlayName", "")
        imgArray = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "picPlayer", "")
        imgSpots = ControlArrayUtils.getControlArrayPanel(Me, picHolder, "imgSpot", "")

        '----- Loads labels
        For q As Short = 1 To 10
            AddHandler LabArray(q).Click, AddressOf labPlayName_Click 'Used to select the new play
        Next q

        For q As Short = 1 To 5
            AddHandler imgArray(q).Click, AddressOf picStatic_Click
        Next

        For q As Short = 1 To 15
            AddHandler imgSpots(q).Click, AddressOf imgSpot_Click
        Next

        If UserLoaded = 0 Then ' If not logged in then allow coach to play around
            Me.butAdd.Enabled = True
        ElseIf (UserLoaded = TeamList.Item(League.TeamLoaded).GetCoachID(1) And League.LocalMode = True) Or (TeamList.Item(League.TeamLoaded).GMID = UserLoaded And League.LocalMode = False) Then
            'Coach Loaded then:
            Me.butAdd.Enabled = True
        Else
            'Public Coach
            Me.butAdd.Enabled = False
        End If

        'Re-point ball to court and set to 0 (offscreen)
        Me.imgBall.Location = Me.picCourt.PointToClient(PointToScreen(Me.imgBall.Location))
        ' Location must be converted before Parent changes, since it is read relative to the
        ' current parent. A transparent control shows its parent, so the ball is placed on the
        ' court picture.
        Me.imgBall.Parent = Me.picCourt

        'Set the proper parent for the players
        For q As Short = 1 To 15
            Me.imgSpots(q).Location = Me.picCourt.PointToClient(PointToScreen(Me.imgSpots(q).Location))
            Me.imgSpots(q).Parent = Me.picCourt
        Next q
        ' The players go onto the court too, at the place they have on picHolder.
        For q As Short = 1 To 5
            Me.imgArray(q).Location = Me.picCourt.PointToClient(Me.picHolder.PointToScreen(Me.imgArray(q).Location))
            Me.imgArray(q).Parent = Me.picCourt
        Next q

        For q As Short = 1 To 15
            ' Markers use the spot table plus 100 pixels across, while players use the table
            ' values as they are.
            Me.imgSpots(q).Left = GetLeftCord(q) + 100
            Me.imgSpots(q).Top = GetTopCord(q)
        Next q

        'Set the correct court background
        If fileExists(League.GetCourtPath & TeamList.Item(League.TeamLoaded).GetCourtPath) Then
            picCourt.Image = System.Drawing.Image.FromFile(League.GetCourtPath & TeamList.Item(League.TeamLoaded).GetCourtPath)
        End If
        TotalTicks = 0
        Me.labStage.Text = ""

        Me.cmbPlays.Items.Clear()

        'Load a list of all the saved plays in the combo
        Dim path As String = My.Application.Info.DirectoryPath & "\plays\"
        Dim Files As String = "*.ply"
        Dim FileStr As String
        'Begin looking for plays in directory
        FileStr = Dir(path & Files)

        ' Dir with a pattern starts the search and Dir() returns the next match. An empty string
        ' means no more files. Items hold file names with their extension, which butLoadPlay
        ' appends to the plays folder.
        Do Until FileStr = ""

            cmbPlays.Items.Add(FileStr)

            FileStr = Dir()
        Loop
        ' ---- Fill action combo
        With cmbAction
            .Items.Clear()
            .Items.Add("Pass")
            .Items.Add("Dribble")
        End With

        ' ---- Position window
        Me.Top = 26
        Me.Left = 3
    End Sub

    Private Sub butAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAdd.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        '----- Fills labels with currently loaded plays
        fraPlaybook.Visible = False
        For q As Short = 1 To 10
            ' A playbook slot holds a play ID that indexes PlayList. A value of 0 or less means
            ' the slot is empty.
            If TeamList.Item(League.TeamLoaded).GetPlaybook(q) > 0 Then
                LabArray(q).Text = PlayList.Item(TeamList.Item(League.TeamLoaded).GetPlaybook(q)).GetPlayName()
            Else
                LabArray(q).Text = "<OPEN>"
            End If
        Next q

        fraPlaybook.Visible = True
    End Sub

    Private Sub butClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClose.Click
        'Unload
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Me.Close()
    End Sub

    Private Sub butClosePlaybook_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butClosePlaybook.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Me.fraPlaybook.Visible = False
    End Sub

    Private Sub butLastStage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLastStage.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        CurrentStage = CurrentStage - 1
        Me.labStage.Text = CStr(CurrentStage)
        ' Every play starts with player 1 on the ball, as butRunPlay and butLoadPlay also assume.
        If CurrentStage = 1 Then
            butLastStage.Enabled = False
            BallHandler = 1
        Else
            ' Only a pass in the previous stage changes the handler here.
            If PlayAction(CurrentStage - 1) = 0 Then
                BallHandler = PlayReceipt(CurrentStage - 1) 'save new ballhanlder
            End If
        End If
        MoveStatics()
    End Sub

    Private Sub butLoadPlay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butLoadPlay.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        If Me.cmbPlays.SelectedIndex < 0 Then
            MsgBox("You need select a play first!", , "Play Error")
            Exit Sub
        End If

        Dim playPATH As String
        playPATH = My.Application.Info.DirectoryPath & "\plays\" & cmbPlays.Text

        Dim db As DAO.Database
        Dim rs As DAO.Recordset

        Dim MO As Integer
        Dim MS As Integer

        ' Opened exclusive and read-only.
        db = DAODBEngine_definst.OpenDatabase(playPATH, True, True)


        '------- First we load the playinfo table to get the playname and total stages
        rs = db.OpenRecordset("SELECT * FROM PlayInfo") 'Load up PlayInfo table (1 record)
        txtPlayName.Text = rs.Fields("PlayName").Value
        TotalStages = rs.Fields("NumStages").Value
        rs.Close()
        'Release Memory
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

        'Reset the memory banks
        For MO = 1 To 10
            ' Clearing all ten stages first leaves stages past NumStages at 0.
            For MS = 1 To 5
                Offense(MS, MO) = 0
            Next MS
            PlayAction(MO) = 0
            PlayReceipt(MO) = 0
        Next MO

        '------- Second we load the stages into offense and action, receipt
        Dim y As String
        ' NumStages from the file drives this loop, so it must be 1 to 10 to fit the arrays. Each
        ' stage lives in its own table, Stage1, Stage2 and so on.
        For MO = 1 To TotalStages
            y = "Stage" & CStr(MO)

            rs = db.OpenRecordset("SELECT * FROM " & y)
            'Records to read
            'Offense
            Offense(1, MO) = rs.Fields("PGLoc").Value
            Offense(2, MO) = rs.Fields("SGLoc").Value
            Offense(3, MO) = rs.Fields("SFLoc").Value
            Offense(4, MO) = rs.Fields("PFLoc").Value
            Offense(5, MO) = rs.Fields("CLoc").Value
            PlayAction(MO) = rs.Fields("Action").Value
            PlayReceipt(MO) = rs.Fields("Receiver").Value
            rs.Close()
            'Release Memory
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        Next MO

        '------- Save reads/close db
        db.Close()
        'Release Memory
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        Me.butSavePlay.Enabled = True
        CurrentStage = 1
        BallHandler = 1
        Me.txtPlayName.Enabled = True
        Me.labStage.Text = 1

        Me.butRunPlay.Enabled = True
        For MO = 1 To 5
            Me.imgArray(MO).Enabled = True
            Me.imgArray(MO).Visible = True
        Next MO

        Me.cmbAction.Enabled = True
        Me.cmbTarget.Enabled = True
        Me.butNextStage.Enabled = True

        'Find out playID
        For MO = 1 To PlayList.Count
            ' The play is matched by name and the last match wins. With no match, CurrentPlay
            ' keeps its earlier value.
            If PlayList.Item(MO).GetPlayName = Me.txtPlayName.Text Then CurrentPlay = PlayList.Item(MO).PlayID
        Next MO

        MoveStatics()

    End Sub

    Private Sub butNewPlay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNewPlay.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Me.txtPlayName.Text = ""

        For MO As Short = 1 To 10
            For MS As Short = 1 To 5
                Offense(MS, MO) = 0
            Next MS
            PlayAction(MO) = 0
            PlayReceipt(MO) = 0
        Next MO
        TotalStages = 1

        Me.butSavePlay.Enabled = True
        CurrentStage = 1
        BallHandler = 1
        Me.txtPlayName.Enabled = True
        Me.labStage.Text = 1

        Me.butRunPlay.Enabled = True
        For MO As Short = 1 To 5
            Me.imgArray(MO).Enabled = True
            Me.imgArray(MO).Visible = True
        Next MO

        Me.cmbAction.Enabled = True
        Me.cmbTarget.Enabled = True
        cmbAction.SelectedIndex = 0
        cmbTarget.SelectedIndex = 0

        Me.butNextStage.Enabled = True

        ' This is the ID that butSavePlay gives the play when it first adds it to PlayList.
        CurrentPlay = PlayList.Count + 1


        InitializeStage()
    End Sub

    Private Sub butNextStage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butNextStage.Click

        '------- Next Stage Button

        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        CurrentStage = CurrentStage + 1
        Me.labStage.Text = CStr(CurrentStage)

        ' The arrays hold ten stages, so stage 10 is the last.
        If CurrentStage = 10 Then
            butNextStage.Enabled = False
        End If
        butLastStage.Enabled = True

        ' Only a pass hands the ball over. After a dribble the same player keeps it.
        If PlayAction(CurrentStage - 1) = 0 Then
            BallHandler = PlayReceipt(CurrentStage - 1) 'save new ballhanlder
        End If

        ' Stepping past the last recorded stage adds a new one, starting from the previous stage's
        ' positions.
        If CurrentStage > TotalStages Then
            TotalStages = TotalStages + 1

            InitializeStage()
        Else
            MoveStatics()
        End If
    End Sub

    Private Sub butRunPlay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butRunPlay.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        BallHandler = 1
        CurrentStage = 1
        MoveStatics()
        ' Stage 1 is drawn first so the animation starts from the opening positions.
        Me.MoveTimer.Enabled = True

    End Sub

    Private Sub butSavePlay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butSavePlay.Click
        '------- Saves the play into its play file

        Dim playPATH As String
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim yString As String
        Dim q As Short

        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' Only an empty name or a single space is rejected. The name is also the file name and the
        ' key used to find the play in PlayList.
        If Me.txtPlayName.Text = "" Or Me.txtPlayName.Text = " " Then
            MsgBox("You need to name the play first!", , "Play Error")
            Exit Sub
        End If

        'Check to see if play exists
        If fileExists(My.Application.Info.DirectoryPath & "\plays\" & Me.txtPlayName.Text & ".ply") Then
            playPATH = My.Application.Info.DirectoryPath & "\plays\" & Me.txtPlayName.Text & ".ply"

            'JET OLEDB:ENGINE BUG WORKAROUND
            DAODBEngine_definst.SetOption(62, 15000)

            db = DAODBEngine_definst.OpenDatabase(playPATH, True, False)

            '------- First we load the playinfo table to get the playname and total stages
            rs = db.OpenRecordset("PlayInfo")
            ' Edit changes the single PlayInfo row that was added when the file was created.
            rs.Edit()
            rs.Fields("PlayName").Value = Me.txtPlayName.Text
            rs.Fields("NumStages").Value = TotalStages
            rs.Update()
            rs.Close()
            'Release Memory
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            'For modification of each field in each stage
            For q = 1 To TotalStages
                ' Only stages 1 to TotalStages are rewritten. Rows in higher Stage tables stay as
                ' they were, and loading ignores them because it reads only NumStages tables.
                yString = "Stage" & CStr(q)
                rs = db.OpenRecordset(yString)
                rs.Edit()
                'Records to write
                'Offense
                rs.Fields("PGLoc").Value = Offense(1, q)
                rs.Fields("SGLoc").Value = Offense(2, q)
                rs.Fields("SFLoc").Value = Offense(3, q)
                rs.Fields("PFLoc").Value = Offense(4, q)
                rs.Fields("CLoc").Value = Offense(5, q)
                rs.Fields("Action").Value = PlayAction(q)
                rs.Fields("Receiver").Value = PlayReceipt(q)
                rs.Update()
                rs.Close()
                'Release Memory
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Next q
            db.Close()
            'Release Memory
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        Else 'Create new play

            ' A new play file is a copy of play.dat, which must already hold the PlayInfo table
            ' and the tables Stage1 to Stage10. The play name becomes the file name.
            FileCopy(My.Application.Info.DirectoryPath & "\play.dat", My.Application.Info.DirectoryPath & "\plays\" & Me.txtPlayName.Text & ".ply")
            playPATH = My.Application.Info.DirectoryPath & "\plays\" & Me.txtPlayName.Text & ".ply"

            'JET OLEDB:ENGINE BUG WORKAROUND
            DAODBEngine_definst.SetOption(62, 15000)

            db = DAODBEngine_definst.OpenDatabase(playPATH, True, False)

            '------- First we load the playinfo table to get the playname and total stages
            rs = db.OpenRecordset("PlayInfo")
            rs.AddNew()
            rs.Fields("PlayName").Value = Me.txtPlayName.Text
            rs.Fields("NumStages").Value = TotalStages
            rs.Update()
            rs.Close()
            'Release Memory
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            'For saving of each field in each stage
            For q = 1 To TotalStages
                yString = "Stage" & CStr(q)
                rs = db.OpenRecordset(yString)
                rs.AddNew()
                'Records to write
                'Offense
                rs.Fields("PGLoc").Value = Offense(1, q)
                rs.Fields("SGLoc").Value = Offense(2, q)
                rs.Fields("SFLoc").Value = Offense(3, q)
                rs.Fields("PFLoc").Value = Offense(4, q)
                rs.Fields("CLoc").Value = Offense(5, q)
                rs.Fields("Action").Value = PlayAction(q)
                rs.Fields("Receiver").Value = PlayReceipt(q)
                rs.Update()
                rs.Close()
                'Release Memory
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Next q

            ' Every Stage table gets one row, even past TotalStages. Saving over an existing file
            ' calls Edit on each table, and Edit needs a current record.
            For q = TotalStages + 1 To 10
                yString = "Stage" & CStr(q)
                rs = db.OpenRecordset(yString)
                rs.AddNew()
                'Records to write
                'Offense
                rs.Fields("PGLoc").Value = 0
                rs.Fields("SGLoc").Value = 0
                rs.Fields("SFLoc").Value = 0
                rs.Fields("PFLoc").Value = 0
                rs.Fields("CLoc").Value = 0
                rs.Fields("Action").Value = 0
                rs.Fields("Receiver").Value = 0
                rs.Update()
                rs.Close()
                'Release Memory
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            Next q

            db.Close()
            'Release Memory
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

            ' Only a newly created file is added, because an existing one is already listed.
            Me.cmbPlays.Items.Add(Me.txtPlayName.Text & ".ply")
        End If

        'Save to Playbook class
        Dim boolFound As Boolean = False

        ' Plays are matched by name, not by ID. All ten stages are copied, so unused stages carry
        ' their zeros into the PlayList entry.
        For q = 1 To PlayList.Count
            If PlayList.Item(q).GetPlayName = Me.txtPlayName.Text Then
                boolFound = True
                Dim u As Short
                PlayList.Item(q).TotalStages = TotalStages
                For u = 1 To 10
                    PlayList.Item(q).SetAction(PlayAction(u), u)
                    PlayList.Item(q).SetTarget(PlayReceipt(u), u)
                    Dim a As Short
                    For a = 1 To 5
                        PlayList.Item(q).SetLocation(Offense(a, u), a, u)
                    Next a
                Next u
            End If
        Next q

        If boolFound = False Then
            '------- PLAY IS NOT IN THE LOADED PLAYBOOK YET THEREFORE IT WILL BE ADDED TO THE END OF THE LIST
            Dim u As Short
            Dim myPlay As New clsPlay
            ' IDs are handed out as PlayList.Count + 1, the same value butNewPlay stores in
            ' CurrentPlay. labPlayName_Click uses that number as a PlayList index, so a play's ID
            ' and its list position must stay equal.
            myPlay.PlayID = PlayList.Count + 1
            myPlay.SetPlayName(Me.txtPlayName.Text)
            myPlay.TotalStages = TotalStages
            For u = 1 To 10
                myPlay.SetAction(PlayAction(u), u)
                myPlay.SetTarget(PlayReceipt(u), u)
                Dim a As Short
                For a = 1 To 5
                    myPlay.SetLocation(Offense(a, u), a, u)
                Next a
            Next u
            PlayList.Add(myPlay)

        End If

        MsgBox("Your play has been saved", , "Play Saved")

    End Sub

    ''' <summary>
    ''' Rebuilds the target list for the chosen action and records that action for the current
    ''' stage: index 0 is Pass and 1 is Dribble. Pass values are player numbers, and dribble values
    ''' are spot numbers that match the imgSpots index.
    ''' </summary>
    Private Sub cmbAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAction.SelectedIndexChanged
        ' Mono keeps the place in a bound list when the same list is bound again, so each
        ' rebinding takes a new list.
        lstValues = New ArrayList

        'Reset the receipt box
        cmbTarget.DataSource = Nothing
        ' Items cannot be changed while a DataSource is bound, so the binding is removed first.
        cmbTarget.Items.Clear()

        'Change targets depending on action
        If cmbAction.SelectedIndex = 0 Then 'Pass

            lstValues.Add(New ValueDescriptionPair(1, "Point Guard"))
            lstValues.Add(New ValueDescriptionPair(2, "Shooting Guard"))
            lstValues.Add(New ValueDescriptionPair(3, "Small Forward"))
            lstValues.Add(New ValueDescriptionPair(4, "Power Forward"))
            lstValues.Add(New ValueDescriptionPair(5, "Center"))

        Else 'Dribble

            lstValues.Add(New ValueDescriptionPair(1, "Top Of Key"))
            lstValues.Add(New ValueDescriptionPair(2, "Right Wing Deep"))
            lstValues.Add(New ValueDescriptionPair(4, "Right Corner Deep"))
            lstValues.Add(New ValueDescriptionPair(6, "Right Wing"))
            lstValues.Add(New ValueDescriptionPair(8, "Right Short Corner"))
            lstValues.Add(New ValueDescriptionPair(10, "Right High Post"))
            lstValues.Add(New ValueDescriptionPair(12, "Right Low Post"))
            lstValues.Add(New ValueDescriptionPair(3, "Left Wing Deep"))
            lstValues.Add(New ValueDescriptionPair(5, "Left Corner Deep"))
            lstValues.Add(New ValueDescriptionPair(7, "Left Wing"))
            lstValues.Add(New ValueDescriptionPair(9, "Left Short Corner"))
            lstValues.Add(New ValueDescriptionPair(11, "Left High Post"))
            lstValues.Add(New ValueDescriptionPair(13, "Left Low Post"))
            lstValues.Add(New ValueDescriptionPair(14, "Free Throw Line"))
            lstValues.Add(New ValueDescriptionPair(15, "In The Paint"))

        End If

        'Get data to target box
        With cmbTarget
            .DisplayMember = "Description"
            .ValueMember = "Value"
            ' The list is bound again each time because an ArrayList sends no change notices to
            ' the combo.
            .DataSource = lstValues
        End With

        'Save Action to play action
        PlayAction(CurrentStage) = cmbAction.SelectedIndex

    End Sub

    ''' <summary>
    ''' SelectedValue is the Value of the chosen pair: a player number for a pass, a spot number for
    ''' a dribble.
    ''' </summary>
    Private Sub cmbTarget_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTarget.SelectionChangeCommitted
        'Save Target to playreceipt
        PlayReceipt(CurrentStage) = cmbTarget.SelectedValue
    End Sub

    Private Sub InitializeStage()
        '------- INITIALIZE EACH PLAYER'S LOCATION IN THE EDITOR TO 0 IF NEED BE
        Dim q As Short
        ' Stage 1 starts with nobody placed (0). Later stages start as a copy of the stage before,
        ' so players keep their spots until they are moved.
        If CurrentStage = 1 Then
            For q = 1 To 5
                Offense(q, CurrentStage) = 0
            Next q
        Else
            For q = 1 To 5
                Offense(q, CurrentStage) = Offense(q, CurrentStage - 1)
            Next q
        End If

        PlayAction(CurrentStage) = 0
        PlayReceipt(CurrentStage) = 0

        MoveStatics()

    End Sub

    Private Sub MoveStatics()
        '------- MOVE ALL THE PLAYERS AND OPPONENTS TO THEIR PROPER LOCATION
        Me.labStage.Text = CStr(CurrentStage)

        Dim q As Short
        For q = 1 To 5
            ' 0 means the player is unplaced, so that player stays where it was last drawn.
            If Offense(q, CurrentStage) > 0 Then
                Me.imgArray(q).Left = GetLeftCord(Offense(q, CurrentStage))
                Me.imgArray(q).Top = GetTopCord(Offense(q, CurrentStage))
            End If
            If BallHandler = q Then
                Me.imgBall.Left = Me.imgArray(q).Left - 6
                Me.imgBall.Top = Me.imgArray(q).Top + 8
            End If
        Next q

        'Set Action and recipient of action
        Me.cmbAction.SelectedIndex = PlayAction(CurrentStage)

        If PlayReceipt(CurrentStage) > 0 Then
            If PlayAction(CurrentStage) = 0 Then 'Pass
                ' Pass targets are listed in player order 1 to 5, so player n sits at index n - 1.
                Me.cmbTarget.SelectedIndex = PlayReceipt(CurrentStage) - 1
            Else 'Dribble
                ' Dribble targets are listed out of numeric order, so the spot number is searched
                ' for instead of used as an index. This needs lstValues to hold the 15-entry
                ' dribble list that cmbAction_Click builds.
                For q = 0 To 14
                    If lstValues.Item(q).value = PlayReceipt(CurrentStage) Then
                        Me.cmbTarget.SelectedIndex = q
                    End If
                Next q
            End If

        End If


    End Sub

    ''' <summary>
    ''' The argument is a spot number taken from Offense, PlayReceipt or the imgSpots index, not a
    ''' stage. Spots 1 to 16 map to fixed pixel columns, and any other value, including 0, returns
    ''' 0. Keep this in step with GetTopCord.
    ''' </summary>
    Private Function GetLeftCord(ByVal Stage As Short) As Short
        If Stage = 1 Then
            GetLeftCord = 630
        ElseIf Stage = 2 Then
            GetLeftCord = 672
        ElseIf Stage = 3 Then
            GetLeftCord = 669
        ElseIf Stage = 4 Then
            GetLeftCord = 860
        ElseIf Stage = 5 Then
            GetLeftCord = 844
        ElseIf Stage = 6 Then
            GetLeftCord = 786
        ElseIf Stage = 7 Then
            GetLeftCord = 776
        ElseIf Stage = 8 Then
            GetLeftCord = 898
        ElseIf Stage = 9 Then
            GetLeftCord = 892
        ElseIf Stage = 10 Then
            GetLeftCord = 750
        ElseIf Stage = 11 Then
            GetLeftCord = 754
        ElseIf Stage = 12 Then
            GetLeftCord = 864
        ElseIf Stage = 13 Then
            GetLeftCord = 860
        ElseIf Stage = 14 Then
            GetLeftCord = 736
        ElseIf Stage = 15 Then
            GetLeftCord = 813
        ElseIf Stage = 16 Then
            GetLeftCord = 884
        End If
    End Function

    ''' <summary>
    ''' Gives the pixel row for each spot 1 to 16. Any other value, including 0, returns 0.
    ''' </summary>
    Public Function GetTopCord(ByVal spot As Short) As Short
        If spot = 1 Then
            GetTopCord = 292
        ElseIf spot = 2 Then
            GetTopCord = 476
        ElseIf spot = 3 Then
            GetTopCord = 128
        ElseIf spot = 4 Then
            GetTopCord = 536
        ElseIf spot = 5 Then
            GetTopCord = 62
        ElseIf spot = 6 Then
            GetTopCord = 452
        ElseIf spot = 7 Then
            GetTopCord = 140
        ElseIf spot = 8 Then
            GetTopCord = 454
        ElseIf spot = 9 Then
            GetTopCord = 134
        ElseIf spot = 10 Then
            GetTopCord = 372
        ElseIf spot = 11 Then
            GetTopCord = 216
        ElseIf spot = 12 Then
            GetTopCord = 390
        ElseIf spot = 13 Then
            GetTopCord = 200
        ElseIf spot = 14 Then
            GetTopCord = 302
        ElseIf spot = 15 Then
            GetTopCord = 300
        ElseIf spot = 16 Then
            GetTopCord = 302
        End If
    End Function

    Private Sub labPlayName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim q As Short

        'ADDS A PLAY FROM THE PLAYBOOK EDITOR TO THE EDITOR CURRENTLY LOADED
        For q = 1 To 10
            If LabArray(q).Name = eventSender.Name Then 'This is the one
                ' CurrentPlay must already be in PlayList. For a new play that holds only after it
                ' has been saved.
                LabArray(q).Text = PlayList.Item(CurrentPlay).GetPlayName()
                TeamList.Item(League.TeamLoaded).SetPlaybook(CurrentPlay, q)
                q = 10 'terminate loop
            End If
        Next q

    End Sub

    ''' <summary>
    ''' Picks the player for the next spot click. Setting indexer to 5 ends the loop at Next.
    ''' </summary>
    Private Sub picStatic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim indexer As Short
        For indexer = 1 To 5
            If Me.imgArray(indexer).Name = eventSender.Name Then
                PlayerClicked = indexer 'Sets player clicked as the player in the clicked picture box
                '------- Next lines are just so we can terminate the loop while still in for statement
                indexer = 5 'Terminate loop
            End If
        Next indexer
    End Sub

    Private Sub imgSpot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim q As Short

        For q = 1 To 15
            If Me.imgSpots(q).Name = eventSender.Name Then

                ' A spot click does nothing until a player has been picked. After placing, the
                ' pick is cleared, so each pick places one player once.
                If PlayerClicked > 0 Then

                    ' CurrentStage = Stage variable updated on screen
                    ' Offense(PlayerClicked, CurrentStage) = Set to the image placement number on the court

                    '------- Set player's location for current stage
                    Offense(PlayerClicked, CurrentStage) = q

                    '------- Terminate playerclicked
                    PlayerClicked = 0

                    '------- Terminate loop
                    q = 15

                    '------- Move all the players
                    MoveStatics()
                End If
            End If
        Next q

    End Sub

    ''' <summary>
    ''' Runs every 150 ms, and ten ticks make one stage, so each stage lasts about 1.5 seconds. On a
    ''' pass the new ball handler is set after tick 1 has been drawn, so the ball starts travelling
    ''' to the receiver from tick 2.
    ''' </summary>
    Private Sub tmrMove_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveTimer.Tick

        '------- PLAYS THE PLAY IN THE PLAY EDITOR

        TotalTicks = TotalTicks + 1
        AnimateMove(TotalTicks)
        If TotalTicks = 10 Then
            TotalTicks = 0
            CurrentStage = CurrentStage + 1
            Me.labStage.Text = CStr(CurrentStage)
            ' Running past the last stage stops the timer and steps back, so CurrentStage stays a
            ' recorded stage. The stage buttons are then re-enabled within the 1 to 10 limits.
            If CurrentStage > TotalStages Then
                Me.MoveTimer.Enabled = False
                CurrentStage = CurrentStage - 1
                MoveStatics()
                Me.butLastStage.Enabled = True
                Me.butNextStage.Enabled = True
                If CurrentStage = 10 Then
                    Me.butNextStage.Enabled = False
                ElseIf CurrentStage = 1 Then
                    Me.butLastStage.Enabled = False
                End If
            End If
        ElseIf CurrentStage <= TotalStages Then
            If PlayAction(CurrentStage) = 0 Then 'Pass
                BallHandler = PlayReceipt(CurrentStage) 'save new ballhanlder
            End If
        End If
    End Sub

    Private Sub AnimateMove(ByVal TotalSteps As Short)
        '------- MOVES PLAYERS TO THEIR CORRESPONDING MARKS IN THE PLAY EDITOR

        Dim q As Short
        Dim nLeft(5) As Short
        Dim nTop(5) As Short
        Dim ballLeft As Short
        Dim BallTop As Short


        '-------- Loop for each player
        For q = 1 To 5

            ' Everyone except a dribbling ball handler heads for the spot stored for this stage.
            ' The dribbler heads for the spot in PlayReceipt instead.
            If PlayAction(CurrentStage) = 0 Or BallHandler <> q Then 'Pass
                'Move to players location based on stage
                nLeft(q) = GetLeftCord(Offense(q, CurrentStage))
                nTop(q) = GetTopCord(Offense(q, CurrentStage))
            Else 'Dribble
                'Move to players position marked by reciever (since no stage will hold this player's data)
                nLeft(q) = GetLeftCord(PlayReceipt(CurrentStage))
                nTop(q) = GetTopCord(PlayReceipt(CurrentStage))
            End If
            ' Spot 0 (an unplaced player, or a dribble with no target) has no place on the court,
            ' so that player stays where he is, as MoveStatics leaves him.
            If nLeft(q) = 0 Then
                nLeft(q) = Me.imgArray(q).Left
                nTop(q) = Me.imgArray(q).Top
            End If
            '------- Start Moving
            If nLeft(q) > Me.imgArray(q).Left Then
                ' Each tick closes the fraction TotalSteps/10 of the gap that is left, so the
                ' motion slows down and tick 10 covers the whole rest. Example: from 600 to 700,
                ' tick 1 moves Int(100 * 0.1) = 10 to 610, tick 2 moves Int(90 * 0.2) = 18 to 628,
                ' and tick 10 lands exactly on 700. The If/Else keeps the difference positive, so
                ' Int only drops the fraction.
                Me.imgArray(q).Left = Me.imgArray(q).Left + Int((nLeft(q) - Me.imgArray(q).Left) * (TotalSteps / 10))
            Else
                Me.imgArray(q).Left = Me.imgArray(q).Left - Int((Me.imgArray(q).Left - nLeft(q)) * (TotalSteps / 10))
            End If
            If nTop(q) > Me.imgArray(q).Top Then
                Me.imgArray(q).Top = Me.imgArray(q).Top + Int((nTop(q) - Me.imgArray(q).Top) * (TotalSteps / 10))
            Else
                Me.imgArray(q).Top = Me.imgArray(q).Top - Int((Me.imgArray(q).Top - nTop(q)) * (TotalSteps / 10))
            End If
            ' On a pass the ball eases toward its handler the same way the players move. On a
            ' dribble it jumps to the dribbler each tick. The (-6, +8) offset matches MoveStatics.
            If BallHandler = q And PlayAction(CurrentStage) = 0 Then
                ballLeft = Me.imgArray(q).Left - 6
                BallTop = Me.imgArray(q).Top + 8
                If ballLeft > Me.imgBall.Left Then
                    Me.imgBall.Left = Me.imgBall.Left + Int((ballLeft - Me.imgBall.Left) * (TotalSteps / 10))
                Else
                    Me.imgBall.Left = Me.imgBall.Left - Int((Me.imgBall.Left - ballLeft) * (TotalSteps / 10))
                End If
                If BallTop > Me.imgBall.Top Then
                    Me.imgBall.Top = Me.imgBall.Top + Int((BallTop - Me.imgBall.Top) * (TotalSteps / 10))
                Else
                    Me.imgBall.Top = Me.imgBall.Top - Int((Me.imgBall.Top - BallTop) * (TotalSteps / 10))
                End If
            ElseIf BallHandler = q And PlayAction(CurrentStage) = 1 Then
                Me.imgBall.Left = Me.imgArray(q).Left - 6
                Me.imgBall.Top = Me.imgArray(q).Top + 8
            End If
        Next q
    End Sub
End Class
