Imports System.IO

''' <summary>The rules that the jobs rest on: padding for Sort, file names for the title, the .PDD reader's checks.</summary>
Public Class RuleTests

    <Theory>
    <InlineData(42, 5, "00042")>
    <InlineData(123456, 3, "123456")>
    <InlineData("none", 4, "0000")>
    Public Sub NullFuellen_PadsNumbersWithZerosWithoutCutting(ByVal Zahl As Object, ByVal Stellen As Integer, ByVal Erwartet As String)
        Assert.Equal(Erwartet, PaperDataDiscCreator.NullFuellen(Zahl, Stellen))
    End Sub

    <Theory>
    <InlineData("songs|disc|song.PDD", "song.PDD")>
    <InlineData("song.PDD", "song.PDD")>
    <InlineData("songs|", "")>
    Public Sub ExtraktDateiname_TakesWhatFollowsTheLastSeparator(ByVal Pfad As String, ByVal Erwartet As String)
        Assert.Equal(Erwartet, PaperDataDiscCreator.ExtraktDateiname(Pfad.Replace("|", Path.DirectorySeparatorChar)))
    End Sub

    <Fact>
    Public Sub Open_RefusesAnotherVersionAndReadsAnOddLastNumberLine()
        Dim Kopf = "PaperDataDisc Creator file, don't change by hand" & vbCrLf
        Dim Neuer = Path.Combine(Path.GetTempPath(), "pddc-version2.PDD")
        File.WriteAllText(Neuer, Kopf & "file format version 2" & vbCrLf & "10" & vbCrLf & "15" & vbCrLf)
        Dim Ungerade = Path.Combine(Path.GetTempPath(), "pddc-odd.PDD")
        File.WriteAllText(Ungerade, Kopf & "file format version 1" & vbCrLf & "20" & vbCrLf & "5" & vbCrLf &
                          "7" & vbCrLf & "MIDI_060_125ms" & vbCrLf & "8" & vbCrLf)
        Dim Fenster = NeuesFenster()
        Dim Meldungen = Antworten(Neuer, "OK")
        Fenster.cmdOeffnen.PerformClick()
        Assert.Equal({"Not able to read file format version 2 !"}, Meldungen)
        Assert.Equal("", Fenster.txtKreisAnzahl.Text)
        ' A file that another program holds cannot be read: that is said, not passed over.
        Using Gesperrt As New FileStream(Ungerade, FileMode.Open, FileAccess.Read, FileShare.None)
            Meldungen = Antworten(Ungerade, "OK")
            Fenster.cmdOeffnen.PerformClick()
        End Using
        Assert.StartsWith("Not able to read " & Ungerade, Meldungen.Single())
        Antworten(Ungerade)
        Fenster.cmdOeffnen.PerformClick()
        Assert.Equal({"20", "5"}, {Fenster.txtKreisAnzahl.Text, Fenster.txtEinzelTonLaenge.Text})
        Assert.Equal({"7", "MIDI_060_125ms", "8", Nothing},
                     Fenster.dgvSoundTable.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                         SelectMany(Function(r) {r.Cells(0).Value, r.Cells(1).Value}))
        Fenster.Dispose()
    End Sub

    <Fact>
    Public Sub Create_ClampsTheSettingsAndStopsAtTheSpiralsEnd()
        Dim Fenster = NeuesFenster()
        ' Two circles of 50 points per 125 ms hold 801 points: three 500 ms notes and a 375 ms one
        ' fill 750 of them, the fifth row's 200 do not fit, and the sixth row's 50 would.
        For Each Note In {"MIDI_036_500ms", "MIDI_036_500ms", "MIDI_036_500ms", "MIDI_036_375ms", "MIDI_083_500ms", "MIDI_060_125ms"}
            NoteWaehlen(Fenster, Note)
        Next
        Fenster.txtKreisAnzahl.Text = "1"
        Fenster.txtEinzelTonLaenge.Text = "51"
        Fenster.cmdZeichnen.PerformClick()
        Assert.Equal({"2", "50"}, {Fenster.txtKreisAnzahl.Text, Fenster.txtEinzelTonLaenge.Text})
        Assert.Equal({0, 30, 255}, Grauwerte(Fenster.pbxDiscErstellung.Image).Keys.OrderBy(Function(k) k))
        Fenster.Dispose()
    End Sub

End Class
