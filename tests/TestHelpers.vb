Imports System.IO

''' <summary>
''' Drives frmHauptfenster as a user would: shown, notes chosen in the grid, dialogs answered.
''' </summary>
Module TestHelpers

    ''' <summary>
    ''' Sounds go to ALSA's default device. This configuration records each sound played to a
    ''' file of its own (played.raw, played.raw.0001, ...) when the player closes the device.
    ''' </summary>
    ReadOnly AufnahmeOrdner As String = Path.Combine(Path.GetTempPath(), "pddc-played")

    Sub New()
        Directory.CreateDirectory(AufnahmeOrdner)
        Dim Konfiguration As String = Path.Combine(AufnahmeOrdner, "asound.conf")
        File.WriteAllText(Konfiguration, "pcm.!default { type file slave.pcm { type null } format ""raw"" truncate false file """ &
                          Path.Combine(AufnahmeOrdner, "played.raw") & """ }")
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Konfiguration)
    End Sub

    Function NeuesFenster() As PaperDataDiscCreator.frmHauptfenster
        Dim Fenster As New PaperDataDiscCreator.frmHauptfenster()
        Fenster.Show()
        Application.DoEvents()
        Return Fenster
    End Function

    ''' <summary>Chooses a note in the grid's new row, as from the drop-down.</summary>
    Sub NoteWaehlen(ByVal Fenster As PaperDataDiscCreator.frmHauptfenster, ByVal Note As String)
        Dim Tabelle As DataGridView = Fenster.dgvSoundTable
        Tabelle.CurrentCell = Tabelle(1, Tabelle.NewRowIndex)
        Tabelle.BeginEdit(True)
        CType(Tabelle.EditingControl, ComboBox).SelectedItem = Note
        Tabelle.NotifyCurrentCellDirty(True)
        Tabelle.EndEdit()
    End Sub

    ''' <summary>Types a value into a cell of the grid, which becomes the current cell.</summary>
    Sub Eintragen(ByVal Fenster As PaperDataDiscCreator.frmHauptfenster, ByVal Spalte As Integer, ByVal Reihe As Integer, ByVal Wert As Object)
        Fenster.dgvSoundTable.CurrentCell = Fenster.dgvSoundTable(Spalte, Reihe)
        Fenster.dgvSoundTable.CurrentCell.Value = Wert
    End Sub

    ''' <summary>Answers dialogs; new answers replace those left unused.</summary>
    Dim Uhr As Timer

    ''' <summary>
    ''' Answers the next modal dialogs in turn: a full path is entered as a file dialog's file
    ''' name and accepted, any other answer is the text of the button to click. Call it before
    ''' the action that opens them; the list it returns gets each message box's text.
    ''' </summary>
    Function Antworten(ByVal ParamArray Antwort() As String) As List(Of String)
        Dim Offen As New Queue(Of String)(Antwort)
        Dim Meldungen As New List(Of String)
        If Uhr IsNot Nothing Then Uhr.Dispose()
        Uhr = New Timer With {.Interval = 100}
        AddHandler Uhr.Tick,
            Sub()
                Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) TypeOf d IsNot PaperDataDiscCreator.frmHauptfenster)
                If Dialog Is Nothing OrElse Offen.Count = 0 Then Exit Sub
                If Path.IsPathRooted(Offen.Peek()) Then
                    Dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Offen.Dequeue()
                    Dialog.AcceptButton.PerformClick()
                Else
                    Dim Feld = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If Feld IsNot Nothing Then Meldungen.Add(Feld.GetValue(Dialog))
                    Dim Text As String = Offen.Dequeue()
                    Dialog.Controls.OfType(Of Button).First(Function(k) k.Text = Text).PerformClick()
                End If
                If Offen.Count = 0 Then Uhr.Dispose()
            End Sub
        Uhr.Start()
        Return Meldungen
    End Function

    ''' <summary>The sounds that the action plays, in the order it plays them.</summary>
    Function Aufnahmen(ByVal Aktion As Action) As List(Of Byte())
        GC.Collect()
        GC.WaitForPendingFinalizers()
        For Each Datei In Directory.GetFiles(AufnahmeOrdner, "played.raw*")
            File.Delete(Datei)
        Next
        Aktion()
        ' Mono's Audio keeps its last player for Stop; let it go, so that its device closes too.
        Dim Klangwerk = PaperDataDiscCreator.My.MyProject.Computer.Audio
        Klangwerk.GetType().GetField("m_Player", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Klangwerk, Nothing)
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Return Directory.GetFiles(AufnahmeOrdner, "played.raw*").OrderBy(Function(d) d, StringComparer.Ordinal).
            Select(Function(d) File.ReadAllBytes(d)).ToList()
    End Function

    ''' <summary>The samples of a sound resource, without its 44-byte WAV header.</summary>
    Function Klang(ByVal Name As String) As Byte()
        Dim Daten As New MemoryStream()
        PaperDataDiscCreator.My.Resources.ResourceManager.GetStream(Name).CopyTo(Daten)
        Return Daten.ToArray().Skip(44).ToArray()
    End Function

    ''' <summary>How many pixels of the image have each grey level (red, green and blue alike).</summary>
    Function Grauwerte(ByVal Bild As Bitmap) As Dictionary(Of Integer, Integer)
        Dim Daten = Bild.LockBits(New Rectangle(Point.Empty, Bild.Size), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
        Dim Bytes(Daten.Stride * Bild.Height - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(Daten.Scan0, Bytes, 0, Bytes.Length)
        Bild.UnlockBits(Daten)
        Dim Anzahl As New Dictionary(Of Integer, Integer)
        For i = 0 To Bytes.Length - 4 Step 4
            If Bytes(i) = Bytes(i + 1) AndAlso Bytes(i + 1) = Bytes(i + 2) Then
                Anzahl(Bytes(i)) = If(Anzahl.ContainsKey(Bytes(i)), Anzahl(Bytes(i)), 0) + 1
            End If
        Next
        Return Anzahl
    End Function

End Module
