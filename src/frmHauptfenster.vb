' Lets the user build a table of timed sound entries, play them from embedded audio resources,
' save and load them as a line-based text file, and draw them as a shaded band along a spiral on a
' disc image for printing. At load, NotenLaden reads the resource names once, filling the sound
' column's choices and MidiNotenListe, the per-note table that drawing reads later. Create
' computes the spiral points, finds the lowest and highest note in the table, gives each note step
' a gray level, and fills one polygon per row. DatenDateiPfadName and DatenDateiGespeichert are
' shared by every edit, open, save and exit path to decide when to prompt and which save buttons
' are enabled.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Resources
Imports System.Reflection

Partial Public Class frmHauptfenster

    ''' <summary>
    ''' One-pixel black outline drawn around each filled segment.
    ''' </summary>
    Dim StiftFrame As New Pen(Color.Black, 1)
    ''' <summary>
    ''' PicFrame draws into PicBitmap, and both are replaced on every Create.
    ''' </summary>
    Dim PicFrame As Graphics
    Dim PicBitmap As Bitmap
    ''' <summary>
    ''' Six corners per segment: indexes 0 to 2 are start, middle and end on the spiral, and 5 down
    ''' to 3 are the same three positions on the inner edge, so the outline runs out along one edge
    ''' and back along the other.
    ''' </summary>
    Dim PktPolygon(5) As Point
    ''' <summary>
    ''' One row per spiral point, counted from row 1: column 0 is the point's index within its turn
    ''' (0 to 400), 1 is the turn number, 2 and 3 are x and y, and 4 is the radius. Row 0, column 0
    ''' holds one past the last filled row.
    ''' </summary>
    Dim PktSpirale(40405, 4) As Integer
    ''' <summary>
    ''' An empty path means the data has never been saved or opened, so saving must go through the
    ''' save dialog.
    ''' </summary>
    Dim DatenDateiPfadName As String
    Dim DatenDateiGespeichert As Boolean
    ''' <summary>
    ''' Up to 261 notes: column 0 holds the first 8 characters of a resource name ending in "125ms",
    ''' column 1 its running step number, and column 2 its gray level, or "" when none is set.
    ''' </summary>
    Dim MidiNotenListe(260, 2)
    ''' <summary>
    ''' First spiral point of the next segment during Create; PktSpiraleBasisrechnung uses a local
    ''' variable of the same name instead of this field.
    ''' </summary>
    Dim PktSpiraleAkt As Integer

    Public Sub New()
        InitializeComponent()
        ' cmdZeichnen_Click has no Handles clause, so this is its only link to the button.
        AddHandler cmdZeichnen.Click, AddressOf cmdZeichnen_Click
    End Sub

    ''' <summary>
    ''' Offers to save unsaved changes, then lets the form close whatever the answer; choosing No or
    ''' cancelling the save dialog closes without saving.
    ''' </summary>
    Private Sub frmHauptfenster_FormClosing(ByVal sender As Object, _
                  ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                  Handles Me.FormClosing
        Dim Antwort As String

        ' Starting at 0 means the Yes branch is skipped when there is nothing to save.
        Antwort = 0
        If DatenDateiGespeichert = False Then
            Antwort = MsgBox("Current data change is not saved!" & vbCrLf & vbCrLf & _
            "Do you want to save it before?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        End If
        If Antwort = MsgBoxResult.Yes Then
            If DatenDateiPfadName <> "" Then
                TextDateiSchreiben()
                DatenDateiGespeichert = True
                cmdSpeichern.Enabled = False
            Else
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DatenDateiPfadName = SaveFileDialog1.FileName
                    TextDateiSchreiben()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starting with an empty path and the saved flag set means nothing prompts until the first
    ''' edit.
    ''' </summary>
    Private Sub frmHauptfenster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "PaperDataDisc (PDD) Creator " & Application.ProductVersion & " **Freeware** " & _
        Application.CompanyName & "   [file name not defined]"
        DatenDateiPfadName = ""
        DatenDateiGespeichert = True
        Me.WindowState = FormWindowState.Maximized
        ' Must run before any drawing, because Create reads the note table that this fills.
        NotenLaden()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        Dim BildBreiteAusdruck As Integer
        ' Millimetre units make the layout below independent of the printer's resolution: a 195 mm
        ' square image at the top left, then three 3 mm text lines at 200, 205 and 210 mm.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        BildBreiteAusdruck = 195
        ' Before Create, and after Open, there is no image: then only the three lines print.
        If Me.pbxDiscErstellung.Image IsNot Nothing Then
            g.DrawImage(Me.pbxDiscErstellung.Image, 0, 0, BildBreiteAusdruck, BildBreiteAusdruck)
        End If
        Using Schrift As New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.Millimeter)
            g.DrawString(Me.Text, Schrift, _
            Brushes.Black, 0, 200)
            g.DrawString("Number of circles : " & Me.txtKreisAnzahl.Text, Schrift, _
            Brushes.Black, 0, 205)
            g.DrawString("Single sound length : " & Me.txtEinzelTonLaenge.Text, Schrift, _
            Brushes.Black, 0, 210)
        End Using
    End Sub

    Private Sub cmdSeitenansicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeitenansicht.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub cmdDruckenEinstellung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDruckenEinstellung.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Prints with whatever printer and settings the dialog leaves in PrintDocument1.
            PrintDocument1.Print()
        End If
        Exit Sub
    End Sub


    Private Sub cmdDruckenSofort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDruckenSofort.Click
        ' Prints at once with the current settings, without showing a dialog.
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Same save prompt as when the form closes, then End stops the whole program immediately.
    ''' </summary>
    Private Sub cmdProgrammEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgrammEnde.Click
        Dim Antwort As String

        Antwort = 0
        If DatenDateiGespeichert = False Then
            Antwort = MsgBox("Current data change is not saved!" & vbCrLf & vbCrLf & _
            "Do you want to save it before?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        End If
        If Antwort = MsgBoxResult.Yes Then
            If DatenDateiPfadName <> "" Then
                TextDateiSchreiben()
                DatenDateiGespeichert = True
                cmdSpeichern.Enabled = False
            Else
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DatenDateiPfadName = SaveFileDialog1.FileName
                    TextDateiSchreiben()
                End If
            End If
        End If
        End
    End Sub

    ''' <summary>
    ''' Only a value starting with "MIDI" is looked up as a resource and played, so an empty or
    ''' unset sound cell plays nothing. WaitToComplete blocks until the sound ends, which is what
    ''' lets the play-all loops below sound row by row.
    ''' </summary>
    Private Sub TonSpielen(ByVal MidiCode)
        If Microsoft.VisualBasic.Left(MidiCode, 4) = "MIDI" Then
            My.Computer.Audio.Play(My.Resources.ResourceManager.GetObject(MidiCode), AudioPlayMode.WaitToComplete)
        End If
    End Sub


    ''' <summary>
    ''' Collects every resource key starting with "MIDI", sorts them alphabetically, offers all of
    ''' them as choices in sound column 1, and numbers the ones ending in "125ms" consecutively in
    ''' MidiNotenListe. That numbering is the note step order used for shading.
    ''' </summary>
    Private Sub NotenLaden()
        Dim AnzahlTonschritte As Integer
        Dim klAssemblyInfo As System.Reflection.Assembly = Nothing
        Dim klStream As System.IO.Stream
        Dim klResourceFileName As String
        Dim i As Integer, imidi As Integer
        Dim myDataGridViewCmbCol As DataGridViewComboBoxColumn

        klAssemblyInfo = System.Reflection.Assembly.GetExecutingAssembly()
        ' The resource stream name is the manifest module name minus its last four characters, for
        ' example "App.exe" becomes "App", giving "App.Resources.resources".
        klResourceFileName = Microsoft.VisualBasic.Left(klAssemblyInfo.ManifestModule.ToString(), Microsoft.VisualBasic.Len(klAssemblyInfo.ManifestModule.ToString()) - 4)
        klStream = klAssemblyInfo.GetManifestResourceStream(klResourceFileName & ".Resources.resources")
        Dim klResourceReader = New System.Resources.ResourceReader(klStream)
        Dim klResourceEnumerator As System.Collections.IDictionaryEnumerator = klResourceReader.GetEnumerator()
        lbxSortierSpeicher.Items.Clear()

        'fill alphabetical listbox
        While klResourceEnumerator.MoveNext()
            If Microsoft.VisualBasic.Left(klResourceEnumerator.Key, 4) = "MIDI" Then
                lbxSortierSpeicher.Items.Add(klResourceEnumerator.Key)
            End If
        End While
        klResourceReader.Close()

        ' The list box is used only as a sorting buffer; sorting here fixes the order of both the
        ' combo choices and the step numbers.
        lbxSortierSpeicher.Sorted = True
        imidi = 0
        myDataGridViewCmbCol = dgvSoundTable.Columns(1)
        AnzahlTonschritte = lbxSortierSpeicher.Items.Count
        For i = 0 To AnzahlTonschritte - 1
            myDataGridViewCmbCol.Items.Add(lbxSortierSpeicher.Items.Item(i))
            ' Only one length variant of each note is entered, so each note gets exactly one step
            ' number.
            If Microsoft.VisualBasic.Right(lbxSortierSpeicher.Items.Item(i), 5) = "125ms" Then
                MidiNotenListe(imidi, 0) = Microsoft.VisualBasic.Left(lbxSortierSpeicher.Items.Item(i), 8)
                MidiNotenListe(imidi, 1) = imidi
                imidi = imidi + 1
            End If
        Next
    End Sub

    Private Sub dgvSoundTable_CellContentClick(ByVal sender As Object, _
                    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                    Handles dgvSoundTable.CellContentClick
        Dim iColIndex As Integer
        iColIndex = Me.dgvSoundTable.CurrentCell.ColumnIndex
        ' Column 2 holds the Play button; clicks in any other column are ignored.
        If iColIndex = 2 Then ' The Play button cell was clicked.
            TonSpielen(Me.dgvSoundTable.Item(1, Me.dgvSoundTable.CurrentRow.Index).Value)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub dgvSoundTable_CellValueChanged(ByVal sender As Object, _
               ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
               Handles dgvSoundTable.CellValueChanged
        Dim i As Integer
        ' Any error, for example when there is no current row, ends the handler silently at
        ' ZelleLeer.
        On Error GoTo ZelleLeer
        i = dgvSoundTable.CurrentRow.Index
        ' Under Mono a new row stays the new row, its cells reading empty, while its first value
        ' is committed; the number written below must then not enter this handler again.
        If e.ColumnIndex = 0 And dgvSoundTable.Rows(i).IsNewRow Then Exit Sub

        ' An empty column 0 gets the previous row's value plus one, or 1 in the first row; a
        ' previous value of 300 gives 301. Writing it raises this event again, but column 0 is
        ' then filled, so no further write follows.
        If String.IsNullOrEmpty(dgvSoundTable(0, i).Value) Then
            If i >= 1 Then
                dgvSoundTable(0, i).Value = dgvSoundTable(0, i - 1).Value + 1
            Else
                dgvSoundTable(0, i).Value = 1
            End If
        End If
        ' Save is enabled only when a file path is known; Save As is always enabled.
        DatenDateiGespeichert = False
        If DatenDateiPfadName <> "" Then
            cmdSpeichern.Enabled = True
        End If
        cmdSpeichernUnter.Enabled = True
        If txtKreisAnzahl.Text = "" Then
            txtKreisAnzahl.Text = 10
        End If
        If txtEinzelTonLaenge.Text = "" Then
            txtEinzelTonLaenge.Text = 15
        End If
        ' The analysis boxes no longer match the table, so they are cleared; the next Create fills
        ' them again.
        txtMaxMidiNr.Text = ""
        txtMinMidiNr.Text = ""
        txtGanztonSchritte.Text = ""

ZelleLeer:
    End Sub

    Private Sub cmdLoeschenToene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoeschenToene.Click
        Dim Antwort As String
        ' Count includes the empty new row, so only a table with at least one real entry asks.
        If dgvSoundTable.Rows.Count > 1 Then
            Antwort = MsgBox("Do you really want to delete all entries from sound table?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If Antwort = MsgBoxResult.Yes Then
                dgvSoundTable.Rows.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sorts the rows by column 0 and then renumbers them 100, 200, 300 and so on, leaving room to
    ''' insert rows between them. Each row becomes one string: NullFuellen applied to column 0 with
    ''' 12, followed by the sound name. The strings are sorted as text and split again.
    ''' </summary>
    Private Sub cmdReorganisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReorganisieren.Click
        Dim AnzahlTonschritte As Integer
        Dim i As Integer
        Dim Abspiellaenge As String
        Dim Ton As String
        Dim Zelle As String

        lbxSortierSpeicher.Items.Clear()
        AnzahlTonschritte = dgvSoundTable.RowCount
        ' RowCount - 2 leaves out the empty new row at the end.
        For i = 0 To AnzahlTonschritte - 2
            lbxSortierSpeicher.Items.Add(NullFuellen(dgvSoundTable.Item(0, i).Value, 12) & dgvSoundTable.Item(1, i).Value)
        Next
        lbxSortierSpeicher.Sorted = True
        dgvSoundTable.Rows.Clear()
        For i = 0 To AnzahlTonschritte - 2
            Zelle = lbxSortierSpeicher.Items.Item(i)
            ' The first 12 characters are read back as the number; Str gives a leading space for a
            ' positive value, which LTrim removes.
            Abspiellaenge = Microsoft.VisualBasic.Left(Zelle, 12)
            Abspiellaenge = Str(Val(Abspiellaenge))
            Abspiellaenge = LTrim(Abspiellaenge)
            ' The sound name is taken as the last 14 characters of the sorted string.
            Ton = Microsoft.VisualBasic.Right(Zelle, 14)

            dgvSoundTable.Rows.Add(Abspiellaenge)
            dgvSoundTable.Rows(i).Cells(1).Value = Ton

        Next
        AnzahlTonschritte = dgvSoundTable.RowCount
        ' Renumbering happens only when there are at least two entries; with 3, 7 and 9 sorted in
        ' that order the rows become 100, 200 and 300.
        If AnzahlTonschritte > 2 Then
            For i = 0 To AnzahlTonschritte - 2
                If Not String.IsNullOrEmpty(dgvSoundTable(0, i).Value) Then
                    dgvSoundTable(0, i).Value = 100 * i + 100
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Empties the file, then appends the header line, the version line, the number of circles, the
    ''' single sound length, and two lines per row (number, sound name), leaving out the new row.
    ''' TextDateiAuslesen reads this exact order back, so both must change together.
    ''' </summary>
    Private Sub TextDateiSchreiben()
        Dim Maxi As Integer
        Dim i As Integer
        My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, "", False)
        Maxi = dgvSoundTable.RowCount

        My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, "PaperDataDisc Creator file, don't change by hand" & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, "file format version 1" & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, Me.txtKreisAnzahl.Text & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, Me.txtEinzelTonLaenge.Text & vbCrLf, True)

        For i = 0 To Maxi - 2
            My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, Me.dgvSoundTable.Item(0, i).Value & vbCrLf, True)
            My.Computer.FileSystem.WriteAllText(DatenDateiPfadName, Me.dgvSoundTable.Item(1, i).Value & vbCrLf, True)
        Next

    End Sub


    ''' <summary>
    ''' Returns True only when the header and version match and the whole file is read without an
    ''' exception; otherwise it shows a message and returns False. The table and image are cleared
    ''' only after both header checks pass, so a refused file leaves the current data untouched.
    ''' </summary>
    Private Function TextDateiAuslesen() As Boolean
        Dim strErsteZeile As String
        Dim strZweiteZeile As String
        Dim intTon As Integer = 1
        Try
            ' Diese Zeile öffnet die Text-Datei.
            Using sr As New System.IO.StreamReader(DatenDateiPfadName)
                strErsteZeile = sr.ReadLine()
                strZweiteZeile = sr.ReadLine()
                If strErsteZeile <> "PaperDataDisc Creator file, don't change by hand" Then
                    MsgBox("No PaperDataDisc Creator file, or damaged structure !", MsgBoxStyle.Critical)
                    Exit Function
                End If
                If strZweiteZeile <> "file format version 1" Then
                    MsgBox("Not able to read " & strZweiteZeile & " !", MsgBoxStyle.Critical)
                    Exit Function
                End If
                dgvSoundTable.Rows.Clear()
                pbxDiscErstellung.Image = Nothing

                strErsteZeile = sr.ReadLine()
                strZweiteZeile = sr.ReadLine()
                txtKreisAnzahl.Text = strErsteZeile
                txtEinzelTonLaenge.Text = strZweiteZeile
                ' Diese Loop wird ausgeführt, bis das Ende der Datei erreicht ist.
                Do
                    strErsteZeile = sr.ReadLine()
                    strZweiteZeile = sr.ReadLine()
                    If (strErsteZeile IsNot Nothing) Or (strZweiteZeile IsNot Nothing) Then
                        dgvSoundTable.Rows.Add(strErsteZeile)
                        dgvSoundTable.Rows(intTon - 1).Cells(1).Value = strZweiteZeile
                        intTon = intTon + 1
                    End If
                Loop Until strZweiteZeile Is Nothing
            End Using
            TextDateiAuslesen = True
        Catch ex As Exception
            MsgBox("Not able to read " & DatenDateiPfadName & " : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    ''' <summary>
    ''' Offers to save unsaved changes first. If the open dialog leaves the same file name as
    ''' before, which also happens when it is cancelled, nothing is loaded.
    ''' </summary>
    Private Sub cmdOeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOeffnen.Click
        Dim AlterDateiName As String
        Dim AlterPfadName As String
        Dim Antwort As String

        Antwort = 0
        If DatenDateiGespeichert = False Then
            Antwort = MsgBox("Current data change is not saved!" & vbCrLf & vbCrLf & _
            "Do you want to save it before?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        End If
        If Antwort = MsgBoxResult.Yes Then
            If DatenDateiPfadName <> "" Then
                TextDateiSchreiben()
                DatenDateiGespeichert = True
                cmdSpeichern.Enabled = False
            Else
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DatenDateiPfadName = SaveFileDialog1.FileName
                    TextDateiSchreiben()
                End If
            End If
        End If
        AlterDateiName = OpenFileDialog1.FileName
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = AlterDateiName Then Exit Sub
        AlterPfadName = DatenDateiPfadName
        DatenDateiPfadName = OpenFileDialog1.FileName
        ' A file that is refused or cannot be read does not become the current file: its path and
        ' the title stay, and it may be picked again.
        If Not TextDateiAuslesen() Then
            DatenDateiPfadName = AlterPfadName
            OpenFileDialog1.FileName = AlterDateiName
            Exit Sub
        End If
        ' Loading sets the two text boxes, whose change handlers mark the data unsaved, so the
        ' flag has to be reset after reading, not before.
        DatenDateiGespeichert = True
        cmdSpeichern.Enabled = False
        Text = "PaperDataDisc (PDD) Creator " & Application.ProductVersion & " **Freeware** " & _
              Application.CompanyName & "   [" & OpenFileDialog1.SafeFileName & "]"
    End Sub

    Private Sub cmdSpeichernUnter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpeichernUnter.Click
        ' Cancelling the dialog changes nothing, neither the path nor the saved state.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        DatenDateiPfadName = SaveFileDialog1.FileName
        TextDateiSchreiben()
        DatenDateiGespeichert = True
        cmdSpeichern.Enabled = False
        Text = "PaperDataDisc (PDD) Creator " & Application.ProductVersion & " **Freeware** " & _
              Application.CompanyName & "   [" & ExtraktDateiname(SaveFileDialog1.FileName) & "]"
    End Sub

    Private Sub cmdSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpeichern.Click
        TextDateiSchreiben()
        DatenDateiGespeichert = True
        cmdSpeichern.Enabled = False
    End Sub

    ''' <summary>
    ''' Any change marks the data unsaved. A value that is not numeric, including an empty box, is
    ''' replaced by the default 15, and setting Text raises this handler once more, now with a
    ''' number.
    ''' </summary>
    Private Sub txtEinzelTonLaenge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEinzelTonLaenge.TextChanged
        DatenDateiGespeichert = False
        If DatenDateiPfadName <> "" Then
            cmdSpeichern.Enabled = True
        End If
        cmdSpeichernUnter.Enabled = True
        If IsNumeric(txtEinzelTonLaenge.Text) = False Then
            txtEinzelTonLaenge.Text = 15
        End If
    End Sub

    ''' <summary>
    ''' Same as the single sound length handler, with default 10 for the number of circles.
    ''' </summary>
    Private Sub txtKreisAnzahl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKreisAnzahl.TextChanged
        DatenDateiGespeichert = False
        If DatenDateiPfadName <> "" Then
            cmdSpeichern.Enabled = True
        End If
        cmdSpeichernUnter.Enabled = True
        If IsNumeric(txtKreisAnzahl.Text) = False Then
            txtKreisAnzahl.Text = 10
        End If
    End Sub

    Private Sub cmdAbspielenAlles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbspielenAlles.Click
        Dim AnzahlTonschritte As Integer
        Dim i As Integer
        AnzahlTonschritte = dgvSoundTable.Rows.Count
        ' Each row is selected and repainted before its sound plays, because the blocking playback
        ' would otherwise delay the repaint until the loop ends.
        For i = 0 To AnzahlTonschritte - 2
            dgvSoundTable.ClearSelection()
            dgvSoundTable.Rows(i).Selected = True
            dgvSoundTable.Refresh()
            TonSpielen(Me.dgvSoundTable.Item(1, i).Value)
        Next
    End Sub

    Private Sub cmdAbspielenTeil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbspielenTeil.Click
        Dim AnzahlTonschritte As Integer
        Dim i As Integer, ReihenIndex As Integer

        AnzahlTonschritte = dgvSoundTable.Rows.Count
        ' Playback starts at the current row and runs to the last entry. Before the table has a
        ' current row nothing plays.
        If dgvSoundTable.CurrentRow Is Nothing Then Exit Sub
        ReihenIndex = dgvSoundTable.CurrentRow.Index
        For i = ReihenIndex To AnzahlTonschritte - 2
            dgvSoundTable.ClearSelection()
            dgvSoundTable.Rows(i).Selected = True
            dgvSoundTable.Refresh()
            TonSpielen(Me.dgvSoundTable.Item(1, i).Value)
        Next
    End Sub

    ''' <summary>
    ''' Keeps the bottoms of the grid and the picture 39 pixels above the form's bottom edge, and
    ''' the picture's right edge 20 pixels inside the form.
    ''' </summary>
    Private Sub frmHauptfenster_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        dgvSoundTable.Height = Me.Height - dgvSoundTable.Top - 39
        pbxDiscErstellung.Height = Me.Height - pbxDiscErstellung.Top - 39
        pbxDiscErstellung.Width = Me.Width - pbxDiscErstellung.Left - 20
    End Sub

    Private Sub cmdZeichnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Tonschritte As Integer
        Dim TonschrittNr As Integer
        Dim iMidi As Integer
        Dim iReihe As Integer
        Dim Ton As String
        Dim Schwaerze As Integer
        Dim PktEnde As Integer
        Dim PktMitte As Integer
        Dim Abstand As Integer
        Dim PositionPI As Double
        Dim iPkt As Integer
        Dim i As Integer

        ' Drawing goes on a fresh copy, so the back image resource stays blank.
        PicBitmap = New Bitmap(My.Resources.PDDC_backimage)
        ' The image must be in the picture box before PktSpiraleBasisrechnung, which sizes the
        ' spiral from pbxDiscErstellung.Image.
        pbxDiscErstellung.Image = PicBitmap
        PicFrame = Graphics.FromImage(PicBitmap)
        PktSpiraleBasisrechnung()
        ' Writes the lowest and highest note number into the two text boxes that the next line
        ' reads.
        MusikAnalyse()
        ' Counts the note steps from the lowest note to the highest, inclusive; with the lowest at
        ' step 12 and the highest at step 24 this gives 13.
        Tonschritte = TonschrittNrSuchen(txtMinMidiNr.Text, txtMaxMidiNr.Text)
        txtGanztonSchritte.Text = Tonschritte

        ' The lowest note gets SchwarzTiefTon, the highest SchwarzHochTon, the steps between are
        ' evenly spaced. A rest is written too, as it then reads 255 (white), not 0 (black).
        SchwaerzeGradListeLoeschen()
        TonschrittNr = SchwaerzeGradSchreiben(txtMinMidiNr.Text, SchwarzTiefTon)
        ' Each step above the lowest gets a gray level by linear interpolation: with 5 steps, the
        ' step 2 above the lowest gets SchwarzTiefTon + 2 × (SchwarzHochTon − SchwarzTiefTon) / 4,
        ' halfway between the two. Math.Min keeps the index inside the 261-row table.
        For iMidi = TonschrittNr + 1 To Math.Min(TonschrittNr + Tonschritte - 1, 260)
            SchwaerzeGradSchreiben(Val(Mid(MidiNotenListe(iMidi, 0), 6, 3)), _
            SchwarzTiefTon + (iMidi - TonschrittNr) * (SchwarzHochTon - SchwarzTiefTon) / (Tonschritte - 1))
        Next
        SchwaerzeGradSchreiben(255, 255)

        ' Each row is one segment of the band, Single sound length points of the spiral for every
        ' 125 ms. Its inner edge lies one turn further in, where the spiral has dropped by the
        ' radius it loses over a full circle of 401 points, so that neighbouring turns touch.
        Abstand = PktSpirale(1, 4) - PktSpirale(402, 4)
        ' Row 0 holds the point count, so the first segment starts at point 1.
        PktSpiraleAkt = 1
        For iReihe = 0 To dgvSoundTable.Rows.Count - 2
            Ton = dgvSoundTable.Item(1, iReihe).Value
            ' Characters 10 to 12 of the sound name are read as its length in milliseconds. For
            ' 250 ms and a single sound length of 15, the segment covers 250 / 125 × 15 = 30
            ' spiral points.
            PktEnde = PktSpiraleAkt + Val(Mid(Ton, 10, 3)) / 125 * Val(txtEinzelTonLaenge.Text)
            ' A segment past the spiral's last point is not drawn, nor any row after it.
            If PktEnde > PktSpirale(0, 0) - 1 Then Exit For
            PktMitte = (PktSpiraleAkt + PktEnde) \ 2
            i = 0
            For Each iPkt In {PktSpiraleAkt, PktMitte, PktEnde}
                ' Start, middle and end on the spiral, then back along the inner edge.
                PositionPI = (PktSpirale(iPkt, 0) / 400) * 2 * Math.PI
                PktPolygon(i) = New Point(PktSpirale(iPkt, 2), PktSpirale(iPkt, 3))
                PktPolygon(5 - i) = New Point(Math.Cos(PositionPI) * (PktSpirale(iPkt, 4) - Abstand) + PicBitmap.Width / 2, _
                                              Math.Sin(PositionPI) * (PktSpirale(iPkt, 4) - Abstand) + PicBitmap.Height / 2)
                i = i + 1
            Next
            ' Characters 6 to 8 of the sound name are the note number; a note with no entry in the
            ' table reads as 255, white.
            Schwaerze = SchwaerzeGradLesen(Val(Mid(Ton, 6, 3)))
            Using Pinsel As New SolidBrush(Color.FromArgb(Schwaerze, Schwaerze, Schwaerze))
                PicFrame.FillPolygon(Pinsel, PktPolygon)
            End Using
            PicFrame.DrawPolygon(StiftFrame, PktPolygon)
            ' The next segment starts exactly where this one ended, so the segments follow each
            ' other without gaps along the spiral.
            PktSpiraleAkt = PktEnde
        Next
        pbxDiscErstellung.Image = PicBitmap
    End Sub

    ''' <summary>
    ''' Scans every real row for the note number in characters 6 to 8. The minimum starts at 255 and
    ''' the maximum at 0, and 255 (a rest) is never taken as the maximum. A name with no number in
    ''' those characters reads as 0.
    ''' </summary>
    Private Sub MusikAnalyse()
        Dim MidiNr As Integer
        Dim MidiNrMin As Integer = 255
        Dim MidiNrMax As Integer = 0
        Dim Maxi As Integer
        Dim iReihe As Integer

        Maxi = dgvSoundTable.Rows.Count
        For iReihe = 0 To Maxi - 2
            MidiNr = Val(Mid(Me.dgvSoundTable.Item(1, iReihe).Value, 6, 3))
            If MidiNr < MidiNrMin Then MidiNrMin = MidiNr
            If (MidiNr > MidiNrMax) And MidiNr <> 255 Then MidiNrMax = MidiNr
        Next
        txtMinMidiNr.Text = MidiNrMin
        txtMaxMidiNr.Text = MidiNrMax
    End Sub

    ''' <summary>
    ''' Looks up the step numbers of the lowest and highest note in all 261 entries and returns how
    ''' many steps lie between them, inclusive. A note that is not found leaves its step number at
    ''' 0.
    ''' </summary>
    Private Function TonschrittNrSuchen(ByVal MidiNrMin, ByVal MidiNrMax)
        Dim iMidi As Integer
        Dim TonschrittNrAnfang As Integer
        Dim TonschrittNrEnde As Integer

        iMidi = 0
        Do
            If MidiNrMin = Val(Mid(MidiNotenListe(iMidi, 0), 6, 3)) Then
                TonschrittNrAnfang = MidiNotenListe(iMidi, 1)
            End If
            If MidiNrMax = Val(Mid(MidiNotenListe(iMidi, 0), 6, 3)) Then
                TonschrittNrEnde = MidiNotenListe(iMidi, 1)
            End If
            iMidi = iMidi + 1
        Loop Until (iMidi > 260)
        Return TonschrittNrEnde - TonschrittNrAnfang + 1

    End Function

    ''' <summary>
    ''' Clears every gray level so that levels from an earlier Create do not carry over; an entry
    ''' left empty reads as 0 in SchwaerzeGradLesen.
    ''' </summary>
    Private Sub SchwaerzeGradListeLoeschen()
        Dim iMidi As Integer

        iMidi = 0
        Do
            MidiNotenListe(iMidi, 2) = ""
            iMidi = iMidi + 1
        Loop Until (iMidi > 260)
    End Sub


    ''' <summary>
    ''' Sets the gray level of each entry whose characters 6 to 8 match MidiNr and returns the step
    ''' number of the last match, or 260 when nothing matches. For the note number 255 the level
    ''' written is 255, whatever Schwaerze is.
    ''' </summary>
    Private Function SchwaerzeGradSchreiben(ByVal MidiNr, ByVal Schwaerze)
        Dim Minimale_Reihe
        Dim iMidi As Integer

        Minimale_Reihe = 260
        iMidi = 0
        Do
            If MidiNr <> 255 Then
                If MidiNr = Val(Mid(MidiNotenListe(iMidi, 0), 6, 3)) Then
                    MidiNotenListe(iMidi, 2) = Schwaerze
                    Minimale_Reihe = Val(MidiNotenListe(iMidi, 1))
                End If
            Else
                If MidiNr = Val(Mid(MidiNotenListe(iMidi, 0), 6, 3)) Then
                    MidiNotenListe(iMidi, 2) = 255
                    Minimale_Reihe = Val(MidiNotenListe(iMidi, 1))
                End If

            End If
            iMidi = iMidi + 1
        Loop Until (iMidi > 260)
        Return Minimale_Reihe
    End Function


    Private Sub SchwaerzeGradDebugPrint()
        Dim iMidi As Integer

        iMidi = 0
        Do
            iMidi = iMidi + 1
        Loop Until (iMidi > 30)
    End Sub

    ''' <summary>
    ''' Returns the gray level of the last entry whose note number matches, or 255 (white) when none
    ''' matches.
    ''' </summary>
    Private Function SchwaerzeGradLesen(ByVal MidiNr)
        Dim iMidi As Integer
        Dim SchwaerzeGrad

        SchwaerzeGrad = 255
        iMidi = 0
        Do
            If MidiNr = Val(Mid(MidiNotenListe(iMidi, 0), 6, 3)) Then
                SchwaerzeGrad = Val(MidiNotenListe(iMidi, 2))
            End If
            iMidi = iMidi + 1
        Loop Until (iMidi > 260)
        Return SchwaerzeGrad
    End Function


    ''' <summary>
    ''' Truncates the number of circles and the single sound length to whole numbers and clamps them
    ''' to 2 to 100 and 2 to 50. It then fills PktSpirale with one point per 1/400 turn, 401 points
    ''' per turn, starting at 88 % of the half-width and moving inward.
    ''' </summary>
    Private Sub PktSpiraleBasisrechnung()
        Dim Xmitte As Integer
        Dim Ymitte As Integer
        Dim Radius As Single
        Dim SpiraleXPos As Single
        Dim PositionPI As Single
        Dim Kreis As Double
        Dim PktKreis As Integer
        Dim isx As Integer
        Dim isy As Integer
        Dim PktSpiraleAkt As Long

        txtKreisAnzahl.Text = Int(Val(txtKreisAnzahl.Text))
        txtEinzelTonLaenge.Text = Int(Val(txtEinzelTonLaenge.Text))

        If Val(txtKreisAnzahl.Text) > 100 Then txtKreisAnzahl.Text = 100
        If Val(txtKreisAnzahl.Text) < 2 Then txtKreisAnzahl.Text = 2

        If Val(txtEinzelTonLaenge.Text) > 50 Then txtEinzelTonLaenge.Text = 50
        If Val(txtEinzelTonLaenge.Text) < 2 Then txtEinzelTonLaenge.Text = 2


        ' The picture's half-width minus 2 pixels sets the outer limit, and the spiral begins at
        ' 0.88 of that value.
        Radius = (pbxDiscErstellung.Image.Width / 2) - 2
        Xmitte = pbxDiscErstellung.Image.Width / 2
        Ymitte = pbxDiscErstellung.Image.Height / 2
        PktSpiraleAkt = 1
        SpiraleXPos = Radius * 0.88
        For Kreis = 1 To Val(txtKreisAnzahl.Text)
            'Positionen für erste Punktliste aller Kreise bei 0 Grad berechnen 
            For PktKreis = 0 To 400
                ' Point 400 lies at a full turn, at the same angle as point 0 of the next turn, so
                ' neighbouring turns meet at that angle.
                PositionPI = (PktKreis / 400) * 2 * Math.PI
                isx = Math.Cos(PositionPI) * SpiraleXPos + Xmitte
                isy = Math.Sin(PositionPI) * SpiraleXPos + Ymitte
                PktSpirale(PktSpiraleAkt, 0) = PktKreis
                PktSpirale(PktSpiraleAkt, 1) = Kreis
                PktSpirale(PktSpiraleAkt, 2) = isx
                PktSpirale(PktSpiraleAkt, 3) = isy
                PktSpirale(PktSpiraleAkt, 4) = SpiraleXPos
                PktSpiraleAkt = PktSpiraleAkt + 1
                ' Each point moves 1.6 / N pixels inward for N circles: with N = 10, that is 0.16
                ' per point and 64.16 per turn. Over all N turns the drop is always 401 × 1.6 ≈
                ' 641.6 pixels.
                SpiraleXPos = SpiraleXPos - (2 / Val(txtKreisAnzahl.Text)) * 0.8
            Next
        Next
        ' At 100 circles this is 100 × 401 + 1 = 40101, which fits inside the 40406 rows of
        ' PktSpirale.
        PktSpirale(0, 0) = PktSpiraleAkt
    End Sub

End Class
