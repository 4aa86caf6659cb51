''' <summary>
''' Converts an HPGL file picked by the user into a ".cbr" command file, written beside it, that
''' cuts the drawing in one or more depth passes. The depth boxes update the form's fields when they
''' lose focus. Material thickness, depth per pass and max depth give the pass count, which must be
''' set before btnExecute_Click will run. btnExecute_Click then reads the source once per pass. It
''' turns init, pen-select, pen-up and pen-down lines into a header, tool lines, Z moves and speeds,
''' copies other lines unchanged, and ends with a move to the chosen end position. Eight numeric
''' boxes each have an identical KeyDown/KeyPress pair that shares one flag and one separator
''' counter, and Language chooses German or English for every label and message.
''' </summary>
Public Class FrmMain

    ''' <summary>
    ''' Material thickness, parsed from mtbFatness on focus loss. Both depth handlers compare
    ''' against it, so it should be entered first: while it is still 0, any positive depth per pass
    ''' counts as deeper than the material.
    ''' </summary>
    Dim Fatness As Single
    Dim Retract As Single
    ''' <summary>
    ''' Depth per pass from mtbDepthPerPassage; it is the divisor for the pass count, and when only
    ''' one pass runs it is written directly (times 40) for pen-down.
    ''' </summary>
    Dim DepthPerPassage As Single
    ''' <summary>
    ''' Total depth in the workpiece; the last pass is set to exactly this value whatever the
    ''' rounded steps add up to.
    ''' </summary>
    Dim MaxDepth As Single
    Dim CutPassage As Single
    ''' <summary>
    ''' Speeds are read in btnExecute_Click, with defaults 5, 30, 6 and 40 when their boxes are
    ''' empty; down and up speeds go into the header, cut and retract speeds after each pen-down and
    ''' pen-up move.
    ''' </summary>
    Dim DownSpeed As Single
    Dim UpSpeed As Single
    Dim CutSpeed As Single
    Dim RetractSpeed As Single

    ''' <summary>
    ''' MaxDepth divided by DepthPerPassage as Single; a fractional result rounds the pass count up.
    ''' </summary>
    Dim Quotient As Single
    Dim PassageDepth As Single
    ''' <summary>
    ''' The step per pass and the depth of the current pass. Decimal keeps the summed depths exact;
    ''' PassageDepth is the Single copy that gets written.
    ''' </summary>
    Dim DepthStep As Decimal
    Dim dPassageDepth As Decimal

    ''' <summary>
    ''' Number of passes, set only by the depth LostFocus handlers; while it is 0 btnExecute_Click
    ''' refuses to run, which also keeps it from being a zero divisor for DepthStep.
    ''' </summary>
    Dim AnzahlDurchgaenge As Short
    ''' <summary>
    ''' Zero-based index of the pass being written; only pass 0 writes the header.
    ''' </summary>
    Dim DurchgangsZaehler As Short
    ''' <summary>
    ''' Position of the last "SP" in the current line, from InStrRev; 0 means the line has none.
    ''' </summary>
    Dim PositionOfSp As Short
    ''' <summary>
    ''' One counter shared by all numeric boxes; counts separators typed since the last Backspace,
    ''' Delete or focus loss, and a second one is rejected.
    ''' </summary>
    Dim intSeparatorCounter As Short = 0
    ''' <summary>
    ''' 1 selects German texts and messages, 2 English; the two language menu items set it.
    ''' </summary>
    Dim Language As Short = 1
    ''' <summary>
    ''' Shared across all instances of the form, so InitialDirectory reads and writes one value.
    ''' </summary>
    Private Shared defaultPath As String
    ''' <summary>
    ''' Set by each KeyDown filter and read by the KeyPress that follows for the same key, which
    ''' then swallows the character.
    ''' </summary>
    Public nonNumberEntered As Boolean = False
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Ends the whole application, not only this form.
        Application.Exit()
    End Sub
    Public ReadOnly Property Filename As String
        Get
            ' Returns whatever the text box holds, typed or picked, with no check that the file
            ' exists.
            Filename = TxtBoxSource.Text
        End Get
    End Property
    Public Property InitialDirectory As String
        Get
            ' Falls back to the process's current directory the first time it is read if nothing
            ' was stored.
            If defaultPath Is Nothing Then
                defaultPath = My.Computer.FileSystem.CurrentDirectory
            End If
            Return defaultPath
        End Get
        Set(value As String)
            defaultPath = value
        End Set
    End Property
    Public Sub ResetTxtBoxSource()
        TxtBoxSource.Text = String.Empty
    End Sub
    ''' <summary>
    ''' On OK puts the picked path in the text box and stores its folder in the shared
    ''' InitialDirectory; the dialog itself always opens in the user's Personal folder.
    ''' </summary>
    Private Sub FileBrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FileBrowseButton.Click
        Dim dlgOpen As New OpenFileDialog

        dlgOpen.Filter = "HPGL Dateien (*.plt)|*.plt|Alle Dateien (*.*)|*.*"
        dlgOpen.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtBoxSource.Text = dlgOpen.FileName
            ' Filename reads the text box, so this must come after the assignment above.
            InitialDirectory = System.IO.Path.GetDirectoryName(Filename)
        End If
    End Sub

    ''' <summary>
    ''' Checks settings, opens the output, then rereads the source once per pass, so every pass
    ''' repeats the whole drawing at a deeper Z. Empty retract and speed boxes get defaults that are
    ''' written back into the boxes. Errors not handled by the inner Try blocks end in the outer
    ''' Catch with a message.
    ''' </summary>
    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        Try
            ' Reset so that a second run starts at pass 0 and writes the header again.
            DurchgangsZaehler = 0
            If mtbRetract.Text = "" Then
                mtbRetract.Text = "3"
            End If
            ' The implicit string-to-Single conversion follows the current culture; text that does
            ' not parse throws and lands in the outer Catch.
            Retract = mtbRetract.Text

            If mtbCutPassage.Text = "" Then
                mtbCutPassage.Text = 0
            End If
            CutPassage = mtbCutPassage.Text

            If mtbDownSpeed.Text = "" Then
                mtbDownSpeed.Text = "5"
            End If
            DownSpeed = mtbDownSpeed.Text

            If mtbUpSpeed.Text = "" Then
                mtbUpSpeed.Text = "30"
            End If
            UpSpeed = mtbUpSpeed.Text

            If mtbCutSpeed.Text = "" Then
                mtbCutSpeed.Text = "6"
            End If
            CutSpeed = mtbCutSpeed.Text

            If mtbRetractSpeed.Text = "" Then
                mtbRetractSpeed.Text = "40"
            End If
            RetractSpeed = mtbRetractSpeed.Text

            ' AnzahlDurchgaenge stays 0 until a depth box has set it; checking here also protects
            ' the division below.
            If AnzahlDurchgaenge = 0 Then
                If Language = 1 Then
                    MsgBox("Bitte geben Sie noch die Max. Frästiefe pro Durchgang an", MsgBoxStyle.Information, "Frästiefe")
                    Exit Try
                Else
                    MsgBox("Please enter the max. depth per pass ", MsgBoxStyle.Information, "Depth per pass")
                    Exit Try
                End If
            End If

            ' Step per pass rounded to one decimal: MaxDepth 5 over 3 passes gives 1.666… and a
            ' step of 1.7, so the passes cut to 1.7, 3.4 and, forced below, 5.
            DepthStep = Math.Round((MaxDepth / AnzahlDurchgaenge), 1)

            If TxtBoxSource.Text = "" Then
                If Language = 1 Then
                    MsgBox("Wählen Sie die zu bearbeitende Datei aus", MsgBoxStyle.Information, "Dateiauswahl")
                    Exit Try
                Else
                    MsgBox("Select a file to process", MsgBoxStyle.Information, "File selection")
                    Exit Try
                End If
            End If
            ' Drops the last four characters, expecting ".plt", and ".cbr" is added below, e.g.
            ' "part.plt" becomes "part.cbr"; a path shorter than four characters makes Left throw,
            ' caught by the outer Catch.
            Dim newPath As String = Microsoft.VisualBasic.Left(TxtBoxSource.Text, Len(TxtBoxSource.Text) - 4)
            Dim objWriter As System.IO.StreamWriter
            Try
                ' StreamWriter creates the file or overwrites an existing one; it stays open
                ' across all passes and is closed only after the end move.
                objWriter = New System.IO.StreamWriter(newPath & ".cbr")
            Catch ex As Exception
                Dim meldung As String

                If Language = 1 Then
                    meldung = ex.Message & " Schreibfehler!"
                    MsgBox(meldung, MsgBoxStyle.Critical, "Schreibfehler")
                    ' Returns from the handler before any pass runs.
                    Exit Sub
                Else
                    meldung = ex.Message & " Write Error!"
                    MsgBox(meldung, MsgBoxStyle.Critical, "Write Error")
                    Exit Sub
                End If

            End Try


            ' One full read of the source file per pass.
            Do While DurchgangsZaehler < AnzahlDurchgaenge

                ' The Decimal running depth is summed step by step so repeated additions such as
                ' 0.1 stay exact; PassageDepth only receives the converted Single.
                If DurchgangsZaehler = 0 Then
                    dPassageDepth = DepthStep
                    PassageDepth = Convert.ToSingle(dPassageDepth)
                Else
                    dPassageDepth = dPassageDepth + DepthStep
                    PassageDepth = Convert.ToSingle(dPassageDepth)
                End If
                ' The last pass is forced to MaxDepth so rounding in DepthStep cannot leave the
                ' total short or past it; with 5 over 3 passes the plain sum would be 5.1.
                If DurchgangsZaehler = AnzahlDurchgaenge - 1 Then
                    PassageDepth = MaxDepth
                End If

                Dim objReader As System.IO.StreamReader
                Try
                    ' The source is opened again for each pass and closed once that pass has read
                    ' it to the end.
                    objReader = New System.IO.StreamReader(TxtBoxSource.Text)
                Catch ex As Exception
                    ' Closes the output before leaving; passes already written remain in the file.
                    objWriter.Close()
                    Dim meldung As String
                    If Language = 1 Then
                        meldung = ex.Message & " Lesefehler!"
                        MsgBox(meldung, MsgBoxStyle.Critical, "Lesefehler")
                        Exit Sub
                    Else
                        meldung = ex.Message & " Read error!"
                        MsgBox(meldung, MsgBoxStyle.Critical, "Read error")
                        Exit Sub
                    End If
                End Try

                Dim strZeile As String = ""
                Dim strBefehl As String = ""

                ' Reads one line at a time until ReadLine returns Nothing at end of file.
                Do
                    strZeile = objReader.ReadLine()
                    If strZeile IsNot Nothing Then
                        ' The first three characters decide how the line is handled; a shorter
                        ' line gives all it has.
                        strBefehl = Microsoft.VisualBasic.Left(strZeile, 3)
                        ' On the first pass the init line is replaced by the header; on later
                        ' passes it falls through to Case "IN;" below and is skipped.
                        If DurchgangsZaehler = 0 And strBefehl = "IN;" Then


                            ' A fixed offset line, then the down and up speeds taken as text
                            ' straight from their boxes.
                            objWriter.Write("OF X:40,Y:40,Z:40;" & vbCrLf &
                                                "@ZD " & mtbDownSpeed.Text & ";" & vbCrLf &
                                                "@ZU " & mtbUpSpeed.Text & ";" & vbCrLf)
                            ' With tool changes off, a single fixed tool 1 line follows the
                            ' header, and SP lines later write no tool line at all.
                            If ckbNoToolChange.Checked = True Then
                                objWriter.Write("T:1 N:Werkzeug1 H:10 D:2;" & vbCrLf)
                            End If
                        Else
                            ' Only the last SP in a line counts; earlier ones on the same line
                            ' produce no tool line.
                            PositionOfSp = InStrRev(strZeile, "SP")
                            If PositionOfSp > 0 And ckbNoToolChange.Checked = False Then
                                ' Takes four characters from the SP, so "SP3;" maps to tool 3; a
                                ' bare "SP;" matches only when it ends the line, because Mid then
                                ' returns just three characters.
                                Dim strBefehl2 = Mid(strZeile, PositionOfSp, 4)

                                ' SP1 to SP9 become fixed tool lines for tools 1 to 9; SP0 and a
                                ' bare SP select tool 0 with no tool.
                                Select Case strBefehl2
                                    Case "SP0;", "SP;"
                                        objWriter.Write("T:0 N:KeinWerkzeug H:0 D:0;" & vbCrLf)
                                    Case "SP1;"
                                        objWriter.Write("T:1 N:Werkzeug1 H:10 D:2;" & vbCrLf)
                                    Case "SP2;"
                                        objWriter.Write("T:2 N:Werkzeug2 H:10 D:2;" & vbCrLf)
                                    Case "SP3;"
                                        objWriter.Write("T:3 N:Werkzeug3 H:10 D:2;" & vbCrLf)
                                    Case "SP4;"
                                        objWriter.Write("T:4 N:Werkzeug4 H:10 D:2;" & vbCrLf)
                                    Case "SP5;"
                                        objWriter.Write("T:5 N:Werkzeug5 H:10 D:2;" & vbCrLf)
                                    Case "SP6;"
                                        objWriter.Write("T:6 N:Werkzeug6 H:10 D:2;" & vbCrLf)
                                    Case "SP7;"
                                        objWriter.Write("T:7 N:Werkzeug7 H:10 D:2;" & vbCrLf)
                                    Case "SP8;"
                                        objWriter.Write("T:8 N:Werkzeug8 H:10 D:2;" & vbCrLf)
                                    Case "SP9;"
                                        objWriter.Write("T:9 N:Werkzeug9 H:10 D:2;" & vbCrLf)
                                    ' Reached for any last "SP" not followed by ";" or one digit and
                                    ' ";", e.g. "SP10;" gives "SP10". Only a message is shown and
                                    ' no tool line is written for it. Conversion goes on, and
                                    ' because the file is read again for each pass, the message
                                    ' repeats on every pass.
                                    Case Else

                                        Dim Meldung As String = ""
                                        If Language = 1 Then
                                            Meldung = "Achtung! Im Original *.PLT File, kommen mehr als 9 Werkzeugwechsel vor. " & vbCrLf & "Bitte korrigieren Sie die Anzahl vor dem Konvertieren"
                                            MsgBox(Meldung, MsgBoxStyle.Information, "Werkzeugwechsel")
                                        Else
                                            Meldung = "Attention! In the original *.PLT File, are more the 9 Tool changes. " & vbCrLf & "Please correct the amount before processing"
                                            MsgBox(Meldung, MsgBoxStyle.Information, "Toolchange")
                                        End If

                                End Select
                            End If
                            ' Dispatch on the first three characters; this runs in both checkbox
                            ' states, and a line whose start matches no case is copied unchanged.
                            Select Case strBefehl
                                ' Lines starting with SP; or SP0 to SP9 are dropped. Their tool
                                ' line, if any, was already written above.
                                Case "SP0", "SP;"
                                    ' Continue Do jumps to the Loop Until check, which passes
                                    ' because the line was not Nothing, so reading continues with
                                    ' the next line.
                                    Continue Do
                                Case "SP1"
                                    Continue Do
                                Case "SP2"
                                    Continue Do
                                Case "SP3"
                                    Continue Do
                                Case "SP4"
                                    Continue Do
                                Case "SP5"
                                    Continue Do
                                Case "SP6"
                                    Continue Do
                                Case "SP7"
                                    Continue Do
                                Case "SP8"
                                    Continue Do
                                Case "SP9"
                                    Continue Do
                                Case "IN;"
                                    Continue Do
                                Case "PU;"
                                    ' The whole line is replaced, so anything after "PU;" on it is
                                    ' not written; values are joined using the current culture's
                                    ' number format, so a fractional value may come out with a
                                    ' comma.
                                    objWriter.Write("@ZA -" & 40 * Retract & ";" & vbCrLf &
                                                        "VS " & RetractSpeed & ";" & vbCrLf)
                                Case "PD;"
                                    ' With one pass the depth per pass is written instead of
                                    ' PassageDepth; in each single-pass case the depth handlers
                                    ' detect, they also set MaxDepth equal to it.
                                    If AnzahlDurchgaenge = 1 Then
                                        objWriter.Write("@ZA " & (40 * DepthPerPassage) & ";" & vbCrLf &
                                                            "VS " & CutSpeed & ";" & vbCrLf)
                                    Else
                                        ' Pen-down takes Z to 40 times the current pass depth,
                                        ' e.g. 1.7 gives "@ZA 68;", then sets the cut speed.
                                        objWriter.Write("@ZA " & 40 * PassageDepth & ";" & vbCrLf &
                                                            "VS " & CutSpeed & ";" & vbCrLf)

                                    End If
                                Case Else
                                    ' Any other line is copied as read, with CRLF appended.
                                    objWriter.Write(strZeile & vbCrLf)
                            End Select

                        End If
                    End If
                Loop Until strZeile Is Nothing

                ' The counter advances only after the whole file was read, and the reader is
                ' closed so the next pass can reopen it.
                DurchgangsZaehler = DurchgangsZaehler + 1
                objReader.Close()
            Loop

            ' One final absolute move chosen by the end-position radio buttons; if none is
            ' checked, no move is written.
            If rbX0Y0.Checked = True Then
                objWriter.Write("PA0,0;" & vbCrLf)
            End If
            If rbX300Y0.Checked = True Then
                objWriter.Write("PA12000,0;" & vbCrLf)
            End If
            If rbX0Y400.Checked = True Then
                objWriter.Write("PA0,16000;" & vbCrLf)
            End If
            If rbX300Y400.Checked = True Then
                objWriter.Write("PA12000,16000;" & vbCrLf)
            End If

            ' Closing flushes the buffered output; until then the .cbr file may be incomplete.
            objWriter.Close()

            If Language = 1 Then
                MsgBox("Die neue Datei wurde im gleichen Verzeichnis wie die Originaldatei mit der Endung *.CBR erstellt", MsgBoxStyle.Information, "File erstellt")
            Else
                MsgBox("The new file was processed. It's in the same folder as the original file but has the ending *.CBR", MsgBoxStyle.Information, "File processed")
            End If
        Catch ex As Exception
            ' Catches parse errors from the boxes and errors while reading or writing, and shows
            ' the exception text with a title in the current language.
            Dim meldung As String = ex.Message
            If Language = 1 Then
                MsgBox(meldung, MsgBoxStyle.Critical, "Ein Fehler ist aufgetreten")
            Else
                MsgBox(meldung, MsgBoxStyle.Critical, "An error has occured")
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Marks the key as rejected unless it is a top-row or keypad digit, period, comma, keypad
    ''' decimal or Backspace; the KeyPress below then swallows the character.
    ''' </summary>
    Private Sub mtbFatness_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbFatness.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Each separator key raises the shared counter; after "2.5", another "." is rejected until
        ' Backspace, Delete or a focus change resets it.
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        ' Backspace or Delete clears the count, since a separator may have been removed.
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub
    Private Sub mtbFatness_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbFatness.KeyPress
        If nonNumberEntered = True Then
            ' Handled = True keeps the rejected character out of the box.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty box becomes 0, written back to the box, before parsing; text that does not parse
    ''' shows the message and leaves Fatness unchanged.
    ''' </summary>
    Private Sub mtbFatness_LostFocus(sender As Object, e As EventArgs) Handles mtbFatness.LostFocus
        Try
            ' Leaving the box resets the shared separator count so that the next box starts from
            ' zero.
            intSeparatorCounter = 0
            If mtbFatness.Text = "" Then
                mtbFatness.Text = 0
            End If
            Fatness = mtbFatness.Text
        Catch ex As Exception
            Dim meldung As String
            If Language = 1 Then
                meldung = "Es wurden unerlaubte Zeichen eingegben!"
                MsgBox(meldung, MsgBoxStyle.Critical, "Unerlaubte Zeichen")
            Else
                meldung = "There wehere disallowed character entered"
                MsgBox(meldung, MsgBoxStyle.Critical, "disallowed character")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the depth per pass and compares it with Fatness. With Fatness 4: depth 4 sets one
    ''' pass, sets MaxDepth to 4 and locks the max depth box; depth 6 does the same and adds a
    ''' warning about cutting into the base; depth 2 reopens the box.
    ''' </summary>
    Private Sub mtbDepthPerPassage_LostFocus(sender As Object, e As EventArgs) Handles mtbDepthPerPassage.LostFocus
        Try
            intSeparatorCounter = 0
            If mtbDepthPerPassage.Text = "" Then
                mtbDepthPerPassage.Text = 0
            End If
            DepthPerPassage = mtbDepthPerPassage.Text
            ' Equal values mean the whole thickness is cut in one pass, so max depth is set to the
            ' same value.
            If DepthPerPassage = Fatness Then
                mtbMaxDepth.Enabled = False
                mtbMaxDepth.Text = mtbDepthPerPassage.Text
                mtbCutPassage.Text = 1
                AnzahlDurchgaenge = 1
                MaxDepth = DepthPerPassage
            Else
                mtbMaxDepth.Enabled = True
                ' A max depth already entered sets the pass count again for the new depth.
                If MaxDepth > 0 And DepthPerPassage < Fatness Then
                    mtbMaxDepth_LostFocus(sender, e)
                End If
            End If

            ' Deeper than the material: same single-pass setup as above, plus a warning.
            If DepthPerPassage > Fatness Then
                'max. depth per passage higher as fatness

                mtbMaxDepth.Enabled = False
                mtbMaxDepth.Text = mtbDepthPerPassage.Text
                mtbCutPassage.Text = 1
                AnzahlDurchgaenge = 1
                MaxDepth = DepthPerPassage

                Dim meldung As String = ""
                If Language = 1 Then
                    meldung = "Achtung! Mit diesen Werten werden Sie in die Unterlage fräsen," & vbCrLf & "andernfalls verwenden Sie andere Werte für die Frästiefe."
                    MsgBox(meldung, MsgBoxStyle.Information, "Frästiefe")
                Else
                    meldung = "Attention! With this value you'll cut in the underlaying Material," & vbCrLf & "otherwise correct this value"
                    MsgBox(meldung, MsgBoxStyle.Information, "depth of cut")
                End If

            End If


        Catch ex As Exception
            Dim meldung As String
            If Language = 1 Then
                meldung = ex.Message()
                MsgBox(meldung, MsgBoxStyle.Critical, "Ein Fehler ist aufgetreten")
            Else
                meldung = ex.Message()
                MsgBox(meldung, MsgBoxStyle.Critical, "An error has occured")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores MaxDepth, warns if it exceeds Fatness, and derives the pass count as MaxDepth over
    ''' DepthPerPassage rounded up; mtbDepthPerPassage_LostFocus also calls it to recount after that
    ''' value changes.
    ''' </summary>
    Private Sub mtbMaxDepth_LostFocus(sender As Object, e As EventArgs) Handles mtbMaxDepth.LostFocus
        Try
            intSeparatorCounter = 0
            If mtbMaxDepth.Text = "" Then
                mtbMaxDepth.Text = 0
            End If
            MaxDepth = mtbMaxDepth.Text
            If MaxDepth > Fatness Then
                Dim meldung As String = ""
                If Language = 1 Then
                    meldung = "Achtung! Mit diesen Werten werden Sie in die Unterlage fräsen," & vbCrLf & "andernfalls verwenden Sie andere Werte für die Frästiefe."
                    MsgBox(meldung, MsgBoxStyle.Information, "Frästiefe")
                Else
                    meldung = "Attention! With this value you'll cut in the underlaying Material," & vbCrLf & "otherwise correct this value"
                    MsgBox(meldung, MsgBoxStyle.Information, "depth of cut")
                End If
            End If
            If MaxDepth > DepthPerPassage Then
                ' With no depth per pass there is nothing to divide by, so the pass count keeps
                ' its previous value.
                If DepthPerPassage = 0 Then
                    Exit Try
                Else
                    Quotient = MaxDepth / DepthPerPassage
                    ' For example 4 / 2 = 2 gives 2 passes, while 5 / 2 = 2.5 gives Int 2 plus 1,
                    ' i.e. 3 passes.
                    If Int(Quotient) = Quotient Then
                        'Divided without Remainder
                        AnzahlDurchgaenge = Quotient
                        ' The box shows the count; the pass loop in btnExecute_Click runs on
                        ' AnzahlDurchgaenge.
                        mtbCutPassage.Text = AnzahlDurchgaenge
                    Else
                        'Divided with Remainder
                        AnzahlDurchgaenge = Int(Quotient) + 1
                        mtbCutPassage.Text = AnzahlDurchgaenge
                    End If
                End If
            End If
            ' Max depth below depth per pass: 0 locks the box; any other value only warns, and the
            ' pass count is left unchanged.
            If MaxDepth < DepthPerPassage Then
                If MaxDepth = 0 Then
                    mtbMaxDepth.Enabled = False
                    Exit Try
                Else
                    Dim meldung As String = ""
                    If Language = 1 Then
                        meldung = "Achtung! Diese Eingabe ergibt keinen Sinn," & vbCrLf & "Sie werden damit bereits im ersten Durchgang  tiefer fräsen als die maximale Tiefe im Werkstück sein darf."
                        MsgBox(meldung, MsgBoxStyle.Information, "Frästiefe")
                    Else
                        meldung = "Attention! This entry makes no sense," & vbCrLf & "you'll cut deaper during the first pass as the depth of cut in Workpiece should be."
                        MsgBox(meldung, MsgBoxStyle.Information, "Frästiefe")
                    End If
                End If
            End If

            If MaxDepth = DepthPerPassage Then
                ' Equal depths mean exactly one pass.
                mtbCutPassage.Text = 1
                AnzahlDurchgaenge = 1
            End If

        Catch ex As Exception
            Dim meldung As String
            If Language = 1 Then
                meldung = ex.Message()
                MsgBox(meldung, MsgBoxStyle.Critical, "Ein Fehler ist aufgetreten")
            Else
                meldung = ex.Message()
                MsgBox(meldung, MsgBoxStyle.Critical, "An error has occured")
            End If
        End Try
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        ' Opens the info dialog modally; this form waits until it is closed.
        info.ShowDialog()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        ' Opens the help dialog modally.
        Help.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same key filter as mtbFatness_KeyDown, for the retract box, sharing the same flag and
    ''' separator counter.
    ''' </summary>
    Private Sub mtbRetract_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbRetract.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbRetract_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbRetract.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the depth per pass box.
    ''' </summary>
    Private Sub mtbDepthPerPassage_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbDepthPerPassage.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbDepthPerPassage_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbDepthPerPassage.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the max depth box.
    ''' </summary>
    Private Sub mtbMaxDepth_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbMaxDepth.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbMaxDepth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbMaxDepth.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the down speed box.
    ''' </summary>
    Private Sub mtbDownSpeed_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbDownSpeed.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbDownSpeed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbDownSpeed.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the up speed box.
    ''' </summary>
    Private Sub mtbUpSpeed_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbUpSpeed.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbUpSpeed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbUpSpeed.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the cut speed box.
    ''' </summary>
    Private Sub mtbCutSpeed_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbCutSpeed.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbCutSpeed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbCutSpeed.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the retract speed box.
    ''' </summary>
    Private Sub mtbRetractSpeed_KeyDown(sender As Object, e As KeyEventArgs) Handles mtbRetractSpeed.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.OemPeriod AndAlso e.KeyCode <> Keys.Oemcomma AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.OemPeriod Or e.KeyCode = Keys.Oemcomma Or e.KeyCode = Keys.Decimal Then
            intSeparatorCounter = intSeparatorCounter + 1
            If intSeparatorCounter > 1 Then
                nonNumberEntered = True
            End If
        End If
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            intSeparatorCounter = 0
        End If
    End Sub

    Private Sub mtbRetractSpeed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mtbRetractSpeed.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The speed and retract boxes only reset the separator count on focus loss; their values are
    ''' parsed in btnExecute_Click.
    ''' </summary>
    Private Sub mtbCutSpeed_LostFocus(sender As Object, e As EventArgs) Handles mtbCutSpeed.LostFocus
        intSeparatorCounter = 0
    End Sub

    Private Sub mtbDownSpeed_LostFocus(sender As Object, e As EventArgs) Handles mtbDownSpeed.LostFocus
        intSeparatorCounter = 0
    End Sub

    Private Sub mtbRetract_LostFocus(sender As Object, e As EventArgs) Handles mtbRetract.LostFocus
        intSeparatorCounter = 0
    End Sub

    Private Sub mtbRetractSpeed_LostFocus(sender As Object, e As EventArgs) Handles mtbRetractSpeed.LostFocus
        intSeparatorCounter = 0
    End Sub

    Private Sub mtbUpSpeed_LostFocus(sender As Object, e As EventArgs) Handles mtbUpSpeed.LostFocus
        intSeparatorCounter = 0
    End Sub

    ''' <summary>
    ''' Sets Language to 2, which switches every later message in this form to English, and relabels
    ''' the menus and controls; values in the boxes stay as they are.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        Language = 2
        DateiToolStripMenuItem.Text = "File"
        SpracheToolStripMenuItem.Text = "Language"
        DeutschToolStripMenuItem.Text = "Deutsch"
        EnglishToolStripMenuItem.Text = "English"
        BeendenToolStripMenuItem.Text = "Exit"
        HilfeToolStripMenuItem.Text = "Help"
        HelpToolStripMenuItem.Text = "Help"
        InfoToolStripMenuItem.Text = "Info"
        Label14.Text = "File to process"
        GroupBox1.Text = "Basic data"
        Label1.Text = "Thickness of the material"
        Label4.Text = "Retract value"
        Label6.Text = "Max. depth per pass"
        Label17.Text = "Depth of cut in Workpiece"
        Label15.Text = "Number of passes"
        GroupBox2.Text = "Speed X/Y/Z"
        Label12.Text = "Infeed speed"
        Label18.Text = "Emerge speed"
        Label10.Text = "Cut speed"
        Label8.Text = "Retract speed"
        GroupBox3.Text = "Tool change"
        ckbNoToolChange.Text = "No tool change during cut"
        GroupBox4.Text = "On end"
        rbX0Y0.Text = "Launch X0/Y0 (Tool change position)"
        rbX300Y0.Text = "Launch X300/Y0"
        rbX0Y400.Text = "launch X0/Y400 (Park position)"
        rbX300Y400.Text = "launch X300/Y400"
        btnExecute.Text = "Process"
    End Sub

    ''' <summary>
    ''' Sets Language to 1, the start value, and restores the German labels; values in the boxes
    ''' stay as they are.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeutschToolStripMenuItem.Click
        Language = 1
        DateiToolStripMenuItem.Text = "Datei"
        SpracheToolStripMenuItem.Text = "Sprache"
        DeutschToolStripMenuItem.Text = "Deutsch"
        EnglishToolStripMenuItem.Text = "English"
        BeendenToolStripMenuItem.Text = "Beenden"
        HilfeToolStripMenuItem.Text = "Hilfe"
        HelpToolStripMenuItem.Text = "Hilfe"
        InfoToolStripMenuItem.Text = "Info"
        Label14.Text = "Zu bearbeitende Datei"
        GroupBox1.Text = "Grunddaten"
        Label1.Text = "Materialdicke"
        Label4.Text = "Abstand über Werkstück"
        Label6.Text = "Max. Frästiefe pro Durchgang"
        Label17.Text = "Tiefe im Werkstück"
        Label15.Text = "Anzahl Fräsdurchgänge"
        GroupBox2.Text = "Geschwindigkeiten X/Y/Z"
        Label12.Text = "Eintauchgeschwindigkeit"
        Label18.Text = "Austauchgeschwindigkeit"
        Label10.Text = "Fräsgeschwindigkeit"
        Label8.Text = "Überfahrgeschwindigkeit"
        GroupBox3.Text = "Werkzeugwechsel"
        ckbNoToolChange.Text = "Keine Werkzeugwechsel während dem Fräsen"
        GroupBox4.Text = "Am Schluss"
        rbX0Y0.Text = "X0/Y0 anfahren (Werkzeugwechsel Position)"
        rbX300Y0.Text = "X300/Y0 anfahren"
        rbX0Y400.Text = "X0/Y400 anfahren(Park Position)"
        rbX300Y400.Text = "X300/Y400 anfahren"
        btnExecute.Text = "Ausführen"
    End Sub
End Class
