<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHauptfenster
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHauptfenster))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.pbxDiscErstellung = New System.Windows.Forms.PictureBox
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.cmdOeffnen = New System.Windows.Forms.Button
        Me.cmdSpeichern = New System.Windows.Forms.Button
        Me.cmdSpeichernUnter = New System.Windows.Forms.Button
        Me.cmdProgrammEnde = New System.Windows.Forms.Button
        Me.cmdSeitenansicht = New System.Windows.Forms.Button
        Me.cmdDruckenEinstellung = New System.Windows.Forms.Button
        Me.cmdDruckenSofort = New System.Windows.Forms.Button
        Me.cmdZeichnen = New System.Windows.Forms.Button
        Me.cmdLoeschenToene = New System.Windows.Forms.Button
        Me.cmdReorganisieren = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.dgvSoundTable = New System.Windows.Forms.DataGridView
        Me.ST_Nr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ST_Note = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ST_Abspielen = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cmdAbspielenAlles = New System.Windows.Forms.Button
        Me.cmdAbspielenTeil = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKreisAnzahl = New System.Windows.Forms.TextBox
        Me.txtEinzelTonLaenge = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbxSortierSpeicher = New System.Windows.Forms.ListBox
        Me.txtMinMidiNr = New System.Windows.Forms.TextBox
        Me.txtMaxMidiNr = New System.Windows.Forms.TextBox
        Me.txtGanztonSchritte = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.pbxDiscErstellung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSoundTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxDiscErstellung
        '
        Me.pbxDiscErstellung.BackColor = System.Drawing.Color.White
        Me.pbxDiscErstellung.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbxDiscErstellung.InitialImage = Nothing
        Me.pbxDiscErstellung.Location = New System.Drawing.Point(572, 12)
        Me.pbxDiscErstellung.Name = "pbxDiscErstellung"
        Me.pbxDiscErstellung.Size = New System.Drawing.Size(504, 510)
        Me.pbxDiscErstellung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbxDiscErstellung.TabIndex = 0
        Me.pbxDiscErstellung.TabStop = False
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "PDD document"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'cmdOeffnen
        '
        Me.cmdOeffnen.Location = New System.Drawing.Point(12, 12)
        Me.cmdOeffnen.Name = "cmdOeffnen"
        Me.cmdOeffnen.Size = New System.Drawing.Size(118, 23)
        Me.cmdOeffnen.TabIndex = 4
        Me.cmdOeffnen.Text = "Open..."
        Me.cmdOeffnen.UseVisualStyleBackColor = True
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.Enabled = False
        Me.cmdSpeichern.Location = New System.Drawing.Point(12, 41)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(118, 23)
        Me.cmdSpeichern.TabIndex = 5
        Me.cmdSpeichern.Text = "Save"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdSpeichernUnter
        '
        Me.cmdSpeichernUnter.Enabled = False
        Me.cmdSpeichernUnter.Location = New System.Drawing.Point(12, 70)
        Me.cmdSpeichernUnter.Name = "cmdSpeichernUnter"
        Me.cmdSpeichernUnter.Size = New System.Drawing.Size(118, 23)
        Me.cmdSpeichernUnter.TabIndex = 6
        Me.cmdSpeichernUnter.Text = "Save As..."
        Me.cmdSpeichernUnter.UseVisualStyleBackColor = True
        '
        'cmdProgrammEnde
        '
        Me.cmdProgrammEnde.Location = New System.Drawing.Point(12, 425)
        Me.cmdProgrammEnde.Name = "cmdProgrammEnde"
        Me.cmdProgrammEnde.Size = New System.Drawing.Size(118, 23)
        Me.cmdProgrammEnde.TabIndex = 7
        Me.cmdProgrammEnde.Text = "End Program"
        Me.cmdProgrammEnde.UseVisualStyleBackColor = True
        '
        'cmdSeitenansicht
        '
        Me.cmdSeitenansicht.Location = New System.Drawing.Point(12, 320)
        Me.cmdSeitenansicht.Name = "cmdSeitenansicht"
        Me.cmdSeitenansicht.Size = New System.Drawing.Size(118, 23)
        Me.cmdSeitenansicht.TabIndex = 8
        Me.cmdSeitenansicht.Text = "Print Preview..."
        Me.cmdSeitenansicht.UseVisualStyleBackColor = True
        '
        'cmdDruckenEinstellung
        '
        Me.cmdDruckenEinstellung.Location = New System.Drawing.Point(12, 350)
        Me.cmdDruckenEinstellung.Name = "cmdDruckenEinstellung"
        Me.cmdDruckenEinstellung.Size = New System.Drawing.Size(118, 23)
        Me.cmdDruckenEinstellung.TabIndex = 9
        Me.cmdDruckenEinstellung.Text = "Print..."
        Me.cmdDruckenEinstellung.UseVisualStyleBackColor = True
        '
        'cmdDruckenSofort
        '
        Me.cmdDruckenSofort.Location = New System.Drawing.Point(12, 379)
        Me.cmdDruckenSofort.Name = "cmdDruckenSofort"
        Me.cmdDruckenSofort.Size = New System.Drawing.Size(118, 23)
        Me.cmdDruckenSofort.TabIndex = 10
        Me.cmdDruckenSofort.Text = "Print Now"
        Me.cmdDruckenSofort.UseVisualStyleBackColor = True
        '
        'cmdZeichnen
        '
        Me.cmdZeichnen.Location = New System.Drawing.Point(12, 274)
        Me.cmdZeichnen.Name = "cmdZeichnen"
        Me.cmdZeichnen.Size = New System.Drawing.Size(118, 23)
        Me.cmdZeichnen.TabIndex = 11
        Me.cmdZeichnen.Text = "Create"
        Me.cmdZeichnen.UseVisualStyleBackColor = True
        '
        'cmdLoeschenToene
        '
        Me.cmdLoeschenToene.Location = New System.Drawing.Point(12, 118)
        Me.cmdLoeschenToene.Name = "cmdLoeschenToene"
        Me.cmdLoeschenToene.Size = New System.Drawing.Size(118, 23)
        Me.cmdLoeschenToene.TabIndex = 12
        Me.cmdLoeschenToene.Text = "Clear Sound Table"
        Me.cmdLoeschenToene.UseVisualStyleBackColor = True
        '
        'cmdReorganisieren
        '
        Me.cmdReorganisieren.Location = New System.Drawing.Point(12, 148)
        Me.cmdReorganisieren.Name = "cmdReorganisieren"
        Me.cmdReorganisieren.Size = New System.Drawing.Size(118, 23)
        Me.cmdReorganisieren.TabIndex = 13
        Me.cmdReorganisieren.Text = "Sort Sound Table"
        Me.cmdReorganisieren.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "PaperDiscCreator (*.PDD)|*.PDD"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "PaperDiscCreator (*.PDD)|*.PDD"
        '
        'dgvSoundTable
        '
        Me.dgvSoundTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSoundTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ST_Nr, Me.ST_Note, Me.ST_Abspielen})
        Me.dgvSoundTable.Location = New System.Drawing.Point(145, 162)
        Me.dgvSoundTable.Name = "dgvSoundTable"
        Me.dgvSoundTable.Size = New System.Drawing.Size(412, 360)
        Me.dgvSoundTable.TabIndex = 15
        '
        'ST_Nr
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ST_Nr.DefaultCellStyle = DataGridViewCellStyle1
        Me.ST_Nr.HeaderText = "Sequence No"
        Me.ST_Nr.Name = "ST_Nr"
        '
        'ST_Note
        '
        Me.ST_Note.HeaderText = "Note"
        Me.ST_Note.MaxDropDownItems = 25
        Me.ST_Note.Name = "ST_Note"
        Me.ST_Note.Width = 150
        '
        'ST_Abspielen
        '
        Me.ST_Abspielen.HeaderText = "Play Now"
        Me.ST_Abspielen.Name = "ST_Abspielen"
        Me.ST_Abspielen.Text = "Sound..."
        Me.ST_Abspielen.UseColumnTextForButtonValue = True
        '
        'cmdAbspielenAlles
        '
        Me.cmdAbspielenAlles.Location = New System.Drawing.Point(12, 197)
        Me.cmdAbspielenAlles.Name = "cmdAbspielenAlles"
        Me.cmdAbspielenAlles.Size = New System.Drawing.Size(118, 23)
        Me.cmdAbspielenAlles.TabIndex = 16
        Me.cmdAbspielenAlles.Text = "Play All"
        Me.cmdAbspielenAlles.UseVisualStyleBackColor = True
        '
        'cmdAbspielenTeil
        '
        Me.cmdAbspielenTeil.Location = New System.Drawing.Point(12, 226)
        Me.cmdAbspielenTeil.Name = "cmdAbspielenTeil"
        Me.cmdAbspielenTeil.Size = New System.Drawing.Size(118, 23)
        Me.cmdAbspielenTeil.TabIndex = 17
        Me.cmdAbspielenTeil.Text = "Play Partial"
        Me.cmdAbspielenTeil.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(251, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Number of circles (2...100)"
        '
        'txtKreisAnzahl
        '
        Me.txtKreisAnzahl.Location = New System.Drawing.Point(145, 12)
        Me.txtKreisAnzahl.Name = "txtKreisAnzahl"
        Me.txtKreisAnzahl.Size = New System.Drawing.Size(100, 20)
        Me.txtKreisAnzahl.TabIndex = 19
        Me.txtKreisAnzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEinzelTonLaenge
        '
        Me.txtEinzelTonLaenge.Location = New System.Drawing.Point(145, 39)
        Me.txtEinzelTonLaenge.Name = "txtEinzelTonLaenge"
        Me.txtEinzelTonLaenge.Size = New System.Drawing.Size(100, 20)
        Me.txtEinzelTonLaenge.TabIndex = 20
        Me.txtEinzelTonLaenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(251, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Single sound length (2...50)"
        '
        'lbxSortierSpeicher
        '
        Me.lbxSortierSpeicher.ForeColor = System.Drawing.Color.Blue
        Me.lbxSortierSpeicher.FormattingEnabled = True
        Me.lbxSortierSpeicher.Location = New System.Drawing.Point(403, 12)
        Me.lbxSortierSpeicher.Name = "lbxSortierSpeicher"
        Me.lbxSortierSpeicher.Size = New System.Drawing.Size(154, 43)
        Me.lbxSortierSpeicher.TabIndex = 22
        Me.lbxSortierSpeicher.Visible = False
        '
        'txtMinMidiNr
        '
        Me.txtMinMidiNr.BackColor = System.Drawing.SystemColors.Control
        Me.txtMinMidiNr.Location = New System.Drawing.Point(145, 70)
        Me.txtMinMidiNr.Name = "txtMinMidiNr"
        Me.txtMinMidiNr.ReadOnly = True
        Me.txtMinMidiNr.Size = New System.Drawing.Size(100, 20)
        Me.txtMinMidiNr.TabIndex = 23
        Me.txtMinMidiNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxMidiNr
        '
        Me.txtMaxMidiNr.BackColor = System.Drawing.SystemColors.Control
        Me.txtMaxMidiNr.Location = New System.Drawing.Point(145, 100)
        Me.txtMaxMidiNr.Name = "txtMaxMidiNr"
        Me.txtMaxMidiNr.ReadOnly = True
        Me.txtMaxMidiNr.Size = New System.Drawing.Size(100, 20)
        Me.txtMaxMidiNr.TabIndex = 24
        Me.txtMaxMidiNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGanztonSchritte
        '
        Me.txtGanztonSchritte.BackColor = System.Drawing.SystemColors.Control
        Me.txtGanztonSchritte.Location = New System.Drawing.Point(145, 130)
        Me.txtGanztonSchritte.Name = "txtGanztonSchritte"
        Me.txtGanztonSchritte.ReadOnly = True
        Me.txtGanztonSchritte.Size = New System.Drawing.Size(100, 20)
        Me.txtGanztonSchritte.TabIndex = 25
        Me.txtGanztonSchritte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(251, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "min MIDI note"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(251, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "max MIDI note"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(251, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "total tone steps"
        '
        'frmHauptfenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 534)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtGanztonSchritte)
        Me.Controls.Add(Me.txtMaxMidiNr)
        Me.Controls.Add(Me.txtMinMidiNr)
        Me.Controls.Add(Me.lbxSortierSpeicher)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEinzelTonLaenge)
        Me.Controls.Add(Me.txtKreisAnzahl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdAbspielenTeil)
        Me.Controls.Add(Me.cmdAbspielenAlles)
        Me.Controls.Add(Me.dgvSoundTable)
        Me.Controls.Add(Me.cmdReorganisieren)
        Me.Controls.Add(Me.cmdLoeschenToene)
        Me.Controls.Add(Me.cmdZeichnen)
        Me.Controls.Add(Me.cmdDruckenSofort)
        Me.Controls.Add(Me.cmdDruckenEinstellung)
        Me.Controls.Add(Me.cmdSeitenansicht)
        Me.Controls.Add(Me.cmdProgrammEnde)
        Me.Controls.Add(Me.cmdSpeichernUnter)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.cmdOeffnen)
        Me.Controls.Add(Me.pbxDiscErstellung)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHauptfenster"
        Me.Text = "PaperDataDisc Creator"
        CType(Me.pbxDiscErstellung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSoundTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbxDiscErstellung As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents cmdOeffnen As System.Windows.Forms.Button
    Friend WithEvents cmdSpeichern As System.Windows.Forms.Button
    Friend WithEvents cmdSpeichernUnter As System.Windows.Forms.Button
    Friend WithEvents cmdProgrammEnde As System.Windows.Forms.Button
    Friend WithEvents cmdSeitenansicht As System.Windows.Forms.Button
    Friend WithEvents cmdDruckenEinstellung As System.Windows.Forms.Button
    Friend WithEvents cmdDruckenSofort As System.Windows.Forms.Button
    Friend WithEvents cmdZeichnen As System.Windows.Forms.Button
    Friend WithEvents cmdLoeschenToene As System.Windows.Forms.Button
    Friend WithEvents cmdReorganisieren As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dgvSoundTable As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAbspielenAlles As System.Windows.Forms.Button
    Friend WithEvents cmdAbspielenTeil As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKreisAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents txtEinzelTonLaenge As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbxSortierSpeicher As System.Windows.Forms.ListBox
    Friend WithEvents ST_Nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ST_Note As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ST_Abspielen As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents txtMinMidiNr As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxMidiNr As System.Windows.Forms.TextBox
    Friend WithEvents txtGanztonSchritte As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
