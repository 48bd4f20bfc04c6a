Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>One test for each job of the main window, through its buttons, text boxes and grid.</summary>
Public Class JobTests

    ''' <summary>
    ''' Builds the expected drop-down list with the note loop outside and the length loop inside.
    ''' Each note's four lengths therefore sit together: 29 notes times 4 lengths make 116 entries,
    ''' starting MIDI_036_125ms, MIDI_036_250ms.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsTitleAndAllSoundsInOrder()
        Dim Fenster = NeuesFenster()
        Dim Erwartet As New List(Of String)
        For Each Nr In {36, 38, 40, 41, 43, 45, 47, 48, 50, 52, 53, 55, 57, 59, 60, 62, 64, 65, 67, 69, 71, 72, 74, 76, 77, 79, 81, 83, 255}
            For Each Laenge In {125, 250, 375, 500}
                Erwartet.Add("MIDI_" & Nr.ToString("000") & "_" & Laenge & "ms")
            Next
        Next
        ' The title must hold the fixed name, a dotted version of at least two parts, the freeware
        ' mark and more text, then three spaces and the bracketed placeholder that stands until a
        ' file is saved or opened.
        Assert.Matches("^PaperDataDisc \(PDD\) Creator \d+(\.\d+)+ \*\*Freeware\*\* \S.*   \[file name not defined\]$", Fenster.Text)
        ' Cast turns the combo box items into strings, so Equal compares both sequences item by
        ' item and in order.
        Assert.Equal(Erwartet, Fenster.ST_Note.Items.Cast(Of String)())
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' Joins each real row's number and note with one space, such as "300 MIDI_060_125ms". The
    ''' grid's empty new row is left out, and an empty cell becomes an empty string through the
    ''' &amp; operator.
    ''' </summary>
    Private Shared Function Zeilen(ByVal Fenster As PaperDataDiscCreator.frmHauptfenster) As String()
        Return Fenster.dgvSoundTable.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
            Select(Function(r) CStr(r.Cells(0).Value & " " & r.Cells(1).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Choosing a note gives the row its number, fills the two setting boxes with defaults and
    ''' clears the three computed boxes. Without a file name, only Save As can be used.
    ''' </summary>
    <Fact>
    Public Sub EditSoundTable_ChoosingANoteFillsTheRowAndSettings()
        Dim Fenster = NeuesFenster()
        Fenster.txtMinMidiNr.Text = "36"
        Fenster.txtMaxMidiNr.Text = "83"
        Fenster.txtGanztonSchritte.Text = "28"
        NoteWaehlen(Fenster, "MIDI_060_125ms")
        Assert.Equal({"1", "10", "15", "", "", ""}, {CStr(Fenster.dgvSoundTable(0, 0).Value), Fenster.txtKreisAnzahl.Text,
                     Fenster.txtEinzelTonLaenge.Text, Fenster.txtMinMidiNr.Text, Fenster.txtMaxMidiNr.Text, Fenster.txtGanztonSchritte.Text})
        Assert.True(Fenster.cmdSpeichernUnter.Enabled)
        Assert.False(Fenster.cmdSpeichern.Enabled)
        ' With the first row renumbered to 300, the next chosen note gets 301, so a new number
        ' follows the row above rather than the row count.
        Eintragen(Fenster, 0, 0, 300)
        NoteWaehlen(Fenster, "MIDI_062_250ms")
        Assert.Equal({"300 MIDI_060_125ms", "301 MIDI_062_250ms"}, Zeilen(Fenster))
        ' The two setting boxes refuse text that is not a number, so the defaults 10 and 15 stay.
        Fenster.txtKreisAnzahl.Text = "many"
        Fenster.txtEinzelTonLaenge.Text = "long"
        Assert.Equal({"10", "15"}, {Fenster.txtKreisAnzahl.Text, Fenster.txtEinzelTonLaenge.Text})
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' Fresh window with three rows numbered 1, 2 and 3, shared by several tests as known content.
    ''' </summary>
    Private Shared Function DreiToene() As PaperDataDiscCreator.frmHauptfenster
        Dim Fenster = NeuesFenster()
        For Each Note In {"MIDI_060_250ms", "MIDI_255_125ms", "MIDI_083_125ms"}
            NoteWaehlen(Fenster, Note)
        Next
        Return Fenster
    End Function

    ''' <summary>Records the highlighted row each time the selection changes to one row.</summary>
    Private Shared Function Hervorhebungen(ByVal Fenster As PaperDataDiscCreator.frmHauptfenster) As List(Of Integer)
        ' The list starts empty and is filled later by the handler, so this must be called before
        ' the action to be watched. Selections of zero or several rows in between are skipped.
        Dim Reihen As New List(Of Integer)
        AddHandler Fenster.dgvSoundTable.SelectionChanged,
            Sub()
                If Fenster.dgvSoundTable.SelectedRows.Count = 1 Then Reihen.Add(Fenster.dgvSoundTable.SelectedRows(0).Index)
            End Sub
        Return Reihen
    End Function

    ''' <summary>
    ''' Only the sound button column plays: a click on the number column of the same row is silent.
    ''' </summary>
    <Fact>
    Public Sub PlayNow_PlaysTheRowOfTheClickedSoundButton()
        Dim Fenster = DreiToene()
        Dim Klicken = Sub(Spalte As Integer)
                          Fenster.dgvSoundTable.CurrentCell = Fenster.dgvSoundTable(Spalte, 2)
                          ' OnCellContentClick is not public, so reflection raises the grid's
                          ' CellContentClick event as a real click would. The current cell is set
                          ' first, as a click moves it.
                          GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                              Invoke(Fenster.dgvSoundTable, {New DataGridViewCellEventArgs(Spalte, 2)})
                      End Sub
        Assert.Empty(Aufnahmen(Sub() Klicken(0)))
        Assert.Equal({Klang("MIDI_083_125ms")}, Aufnahmen(Sub() Klicken(2)))
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' Each row is played in table order, and the selection moves to the row being played.
    ''' </summary>
    <Fact>
    Public Sub PlayAll_PlaysEveryRowInOrderHighlightingIt()
        Dim Fenster = DreiToene()
        Dim Reihen = Hervorhebungen(Fenster)
        Assert.Equal({Klang("MIDI_060_250ms"), Klang("MIDI_255_125ms"), Klang("MIDI_083_125ms")},
                     Aufnahmen(Sub() Fenster.cmdAbspielenAlles.PerformClick()))
        Assert.Equal({0, 1, 2}, Reihen)
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub PlayPartial_PlaysFromTheCurrentRowToTheEnd()
        Dim Fenster = NeuesFenster()
        ' A new window's table has no current row yet: nothing plays.
        Assert.Empty(Aufnahmen(Sub() Fenster.cmdAbspielenTeil.PerformClick()))
        Fenster.Dispose()
        Fenster = DreiToene()
        ' The current row is set before the handler is attached, so this move is not recorded
        ' among the highlights.
        Fenster.dgvSoundTable.CurrentCell = Fenster.dgvSoundTable(0, 1)
        Dim Reihen = Hervorhebungen(Fenster)
        Assert.Equal({Klang("MIDI_255_125ms"), Klang("MIDI_083_125ms")}, Aufnahmen(Sub() Fenster.cmdAbspielenTeil.PerformClick()))
        Assert.Equal({1, 2}, Reihen)
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' "No" keeps all three rows and "Yes" empties the table.
    ''' </summary>
    <Fact>
    Public Sub ClearSoundTable_EmptiesTheTableOnlyAfterYes()
        Dim Fenster = DreiToene()
        Dim Meldungen = Antworten("No")
        Fenster.cmdLoeschenToene.PerformClick()
        Assert.Equal(3, Zeilen(Fenster).Length)
        Antworten("Yes")
        Fenster.cmdLoeschenToene.PerformClick()
        Assert.Empty(Zeilen(Fenster))
        ' On an empty table no question may appear: the "Yes" answers are used up and nothing
        ' would close the dialog.
        Fenster.cmdLoeschenToene.PerformClick()
        ' Holds only the first question: the list returned for the "Yes" answer is a different one
        ' and is dropped.
        Assert.Equal({"Do you really want to delete all entries from sound table?"}, Meldungen)
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' Rows numbered 30, 9 and 20 sort to 9, 20, 30 and are then renumbered in steps of 100.
    ''' </summary>
    <Fact>
    Public Sub SortSoundTable_SortsBySequenceNoAndRenumbers()
        Dim Fenster = DreiToene()
        Eintragen(Fenster, 0, 0, 30)
        Eintragen(Fenster, 0, 1, 9)
        Eintragen(Fenster, 0, 2, 20)
        Fenster.cmdReorganisieren.PerformClick()
        Assert.Equal({"100 MIDI_255_125ms", "200 MIDI_083_125ms", "300 MIDI_060_250ms"}, Zeilen(Fenster))
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub SaveAsSaveAndOpen_WriteAndReadThePddFile()
        Dim Datei = Path.Combine(Path.GetTempPath(), "pddc-song.PDD")
        ' Deleted first so that the file read back holds only what this run wrote.
        File.Delete(Datei)
        Dim Fenster = DreiToene()
        Antworten(Datei)
        Fenster.cmdSpeichernUnter.PerformClick()
        Assert.EndsWith("   [pddc-song.PDD]", Fenster.Text)
        ' The layout is two header lines, circle count, segment length, then a number line and a
        ' note line for each row.
        Assert.Equal({"PaperDataDisc Creator file, don't change by hand", "file format version 1", "10", "15",
                      "1", "MIDI_060_250ms", "2", "MIDI_255_125ms", "3", "MIDI_083_125ms"}, File.ReadAllLines(Datei))
        ' Saved, so closing asks nothing.
        Dim Meldungen = Antworten("No")
        Fenster.Close()
        Assert.Empty(Meldungen)

        ' The first answer declines to save the unsaved row, the path picks the foreign file, and
        ' OK closes the error message.
        Dim Fremd = Path.Combine(Path.GetTempPath(), "pddc-other.PDD")
        File.WriteAllText(Fremd, "some other file")
        Fenster = NeuesFenster()
        NoteWaehlen(Fenster, "MIDI_040_125ms")
        Meldungen = Antworten("No", Fremd, "OK")
        Fenster.cmdOeffnen.PerformClick()
        Assert.Equal({"Current data change is not saved!" & vbCrLf & vbCrLf & "Do you want to save it before?",
                      "No PaperDataDisc Creator file, or damaged structure !"}, Meldungen)
        Assert.Equal({"1 MIDI_040_125ms"}, Zeilen(Fenster))
        ' The refused file does not become the current one, the change stays unsaved, and the
        ' file can be picked again.
        Assert.EndsWith("   [file name not defined]", Fenster.Text)
        ' Both messages appear again, which shows the change is still unsaved after the refusal.
        Meldungen = Antworten("No", Fremd, "OK")
        Fenster.cmdOeffnen.PerformClick()
        Assert.Equal(2, Meldungen.Count)
        Antworten("No", Datei)
        Fenster.cmdOeffnen.PerformClick()
        Assert.Equal({"1 MIDI_060_250ms", "2 MIDI_255_125ms", "3 MIDI_083_125ms"}, Zeilen(Fenster))
        Assert.EndsWith("   [pddc-song.PDD]", Fenster.Text)
        ' A file just opened counts as unchanged, so Save stays disabled until a cell is edited.
        Assert.False(Fenster.cmdSpeichern.Enabled)
        Eintragen(Fenster, 1, 1, "MIDI_036_500ms")
        Assert.True(Fenster.cmdSpeichern.Enabled)
        Fenster.cmdSpeichern.PerformClick()
        ' Six lines come before the second row: two header lines, two settings, and the first
        ' row's two lines.
        Assert.Equal({"2", "MIDI_036_500ms"}, File.ReadAllLines(Datei).Skip(6).Take(2))
        Fenster.Dispose()
    End Sub

    ''' <summary>
    ''' "Yes" to the save question on closing leads to the save dialog, which gets the path.
    ''' </summary>
    <Fact>
    Public Sub ClosingWithUnsavedChanges_SavesAfterYes()
        Dim Datei = Path.Combine(Path.GetTempPath(), "pddc-closed.PDD")
        File.Delete(Datei)
        Dim Fenster = NeuesFenster()
        NoteWaehlen(Fenster, "MIDI_041_375ms")
        Antworten("Yes", Datei)
        Fenster.Close()
        ' Skipping the two header lines and two settings leaves the single row's number and note.
        Assert.Equal({"1", "MIDI_041_375ms"}, File.ReadAllLines(Datei).Skip(4))
    End Sub

    <Fact>
    Public Sub Resizing_KeepsGridAndPictureInsideTheWindow()
        Dim Fenster = NeuesFenster()
        For Each Groesse In {New Size(900, 650), New Size(1300, 900)}
            Fenster.Size = Groesse
            ' Lets the window process the resize and lay out its controls before their bounds are
            ' checked.
            Application.DoEvents()
            Assert.InRange(Fenster.dgvSoundTable.Bottom, Fenster.ClientSize.Height - 60, Fenster.ClientSize.Height)
            Assert.InRange(Fenster.pbxDiscErstellung.Bottom, Fenster.ClientSize.Height - 60, Fenster.ClientSize.Height)
            Assert.InRange(Fenster.pbxDiscErstellung.Right, Fenster.ClientSize.Width - 40, Fenster.ClientSize.Width)
        Next
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub Create_DrawsEachRowInTheGreyOfItsNote()
        Dim Fenster = NeuesFenster()
        For Each Note In {"MIDI_036_125ms", "MIDI_060_250ms", "MIDI_255_125ms", "MIDI_083_125ms"}
            NoteWaehlen(Fenster, Note)
        Next
        Fenster.cmdZeichnen.PerformClick()
        ' The row with note 255 does not widen the range, which stays 36 to 83.
        Assert.Equal({"36", "83", "28"}, {Fenster.txtMinMidiNr.Text, Fenster.txtMaxMidiNr.Text, Fenster.txtGanztonSchritte.Text})
        Dim Bild As Bitmap = Fenster.pbxDiscErstellung.Image
        Dim Grau = Grauwerte(Bild)
        ' MIDI 60 is step 14 of the 28 from MIDI 36 to 83: 30 + 14 * 195 / 27 = 131.
        Assert.InRange(Grau(131) / Grau(30), 1.9, 2.1)
        ' MIDI 83 is step 27, the last one: 30 + 27 * 195 / 27 = 225. Like MIDI 36 at grey 30, it
        ' is one 125 ms segment, so the two pixel counts are about equal.
        Assert.InRange(Grau(225) / Grau(30), 0.9, 1.1)
        ' No other grey appears, so the row with note 255 adds no level of its own.
        Assert.Equal({0, 30, 131, 225, 255}, Grau.Keys.OrderBy(Function(k) k))
        ' The rest is white: black is only the outlines, less than a 125 ms segment's grey.
        Assert.InRange(Grau(0), 1, Grau(30) \ 2)

        Antworten("Yes")
        Fenster.cmdLoeschenToene.PerformClick()
        Fenster.cmdZeichnen.PerformClick()
        ' With no rows, Create still replaces the picture, now all white.
        Assert.Equal({255}, Grauwerte(Fenster.pbxDiscErstellung.Image).Keys)

        ' A row with a number and no note reads as note 0, as in the three boxes; the rows with a
        ' note are still drawn, here one 125 ms segment.
        NoteWaehlen(Fenster, "MIDI_036_125ms")
        NoteWaehlen(Fenster, "MIDI_048_125ms")
        Eintragen(Fenster, 1, 1, Nothing)
        Fenster.cmdZeichnen.PerformClick()
        Assert.Equal({"0", "36", "1"}, {Fenster.txtMinMidiNr.Text, Fenster.txtMaxMidiNr.Text, Fenster.txtGanztonSchritte.Text})
        ' Drawing with an empty note leaves the window open.
        Assert.True(Fenster.Visible)
        ' Non-white pixels include the outlines, so the upper bound allows up to twice one
        ' segment's grey count.
        Assert.InRange(Grauwerte(Fenster.pbxDiscErstellung.Image).Where(Function(g) g.Key <> 255).Sum(Function(g) g.Value), Grau(30), 2 * Grau(30))
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub PrintNow_RendersThePageWithTheCreatedDisc()
        Dim Fenster = NeuesFenster()
        Dim Vorschau As New Printing.PreviewPrintController()
        ' The preview controller keeps the rendered pages, so nothing goes to a printer and the
        ' test can read them back.
        Fenster.PrintDocument1.PrintController = Vorschau
        ' Before Create there is no disc: the page holds the text lines alone.
        Fenster.cmdDruckenSofort.PerformClick()
        Assert.Single(Vorschau.GetPreviewPageInfo())
        NoteWaehlen(Fenster, "MIDI_048_500ms")
        Fenster.cmdZeichnen.PerformClick()
        Fenster.cmdDruckenSofort.PerformClick()
        Dim Seiten = Vorschau.GetPreviewPageInfo()
        Assert.Single(Seiten)
        ' The page image is drawn into a new Bitmap so that Grauwerte can lock and read its
        ' pixels.
        Dim Seite As New Bitmap(Seiten(0).Image)
        ' With one note, minimum and maximum are both 48, so that note is step 0 and gets grey 30.
        Assert.Contains(30, Grauwerte(Seite).Keys)
        Fenster.Dispose()
    End Sub

End Class
