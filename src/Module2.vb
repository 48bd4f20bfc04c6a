''' <summary>
''' Module 2 im Project PDDC (PaperDataDiscCreator), stellt WHandlungsfunktionen NullFuellen, ExtraktDateiname für die Verwaltung als Angabe zur Verfügung
''' </summary>
Module Module2
    ''' <summary>
    ''' Funktion füllt, Zahlen aufgefüllt mit Nullen, damit alle Zahlen gleiche Länge haben
    ''' </summary>
    Function NullFuellen(ByVal Eingangszahl, ByVal StellenAnzahl)

        Dim i

        'Param1: Zahl, die Null gefüllt werden soll - Param2: Gewünschte Gesamtstellenanzahl - Ausgabe: aufgefüllte Zahl
        If Not IsNumeric(Eingangszahl) Then Eingangszahl = 0 ' Wenn keine Zahl angegeben, dann z.B. 0 setzen
        ' Str puts a space before non-negative numbers and the sign before negative ones, hence
        ' minus 1: Str(42) is " 42", length 3, so 2 digits. A sign takes the place of one zero.
        Dim Stellen As Int32 = Len(Str(Eingangszahl)) - 1 ' minus 1, da sonst mit Leerstelle gerechnet wird. wird Abgezogen
        NullFuellen = ""
        ' For 42 with 5 places this adds three zeros, giving 00042; longer numbers get no zeros
        ' and are not cut.
        For i = 1 To (StellenAnzahl - Stellen) ' Anzahl der Stellen ergänzen
            NullFuellen = NullFuellen & "0"
        Next i
        If Eingangszahl < 0 Then NullFuellen = "-" & Mid(NullFuellen, 2) & -Eingangszahl Else NullFuellen = NullFuellen & Eingangszahl

        Return NullFuellen

    End Function
    ''' <summary>
    ''' ExtraktDateiname: holt aus enem Dateipfad den Dateinamen heraus
    ''' </summary>
    Function ExtraktDateiname(ByVal DateiPfad)


        Dim LastBackSlash As Integer = 0
        Dim BackSlashPosition As Integer
        Dim Dateiname As String

        ' With no directory separator (a backslash on Windows) LastBackSlash stays 0 and the whole
        ' path is returned; a trailing separator gives an empty name.
        For i = 1 To Len(DateiPfad) ' Pfadlaenge ermitteln
            BackSlashPosition = InStr(i, DateiPfad, IO.Path.DirectorySeparatorChar, vbBinaryCompare)
            If BackSlashPosition > LastBackSlash Then LastBackSlash = BackSlashPosition
        Next i

        ' letzten Backslash finden für Dateiname

        Dateiname = Right(DateiPfad, Len(DateiPfad) - LastBackSlash) ' Dateiname extahieren


        Return Dateiname

    End Function

End Module
