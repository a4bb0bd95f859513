<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KonsultationEintragen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KonsultationEintragen))
        Me.StepLbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.KonsulArtCbx = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SVNRTbx = New System.Windows.Forms.TextBox()
        Me.PruefenBtn = New System.Windows.Forms.Button()
        Me.TickTack = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FachgruppeCbx = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.KartenInfoTbx = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VersicherterTbx = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AngehoerigerTbx = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AnspruchsArtTbx = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DatumTbx = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.KonsultationTbx = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.KostenanteilBefreitTbx = New System.Windows.Forms.TextBox()
        Me.RezeptgebuehrBefreitTbx = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.VersicherungTbx = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.KassenCbx = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RezeptSuchen = New System.Windows.Forms.Button()
        Me.RezeptAusstellen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'StepLbl
        '
        Me.StepLbl.Location = New System.Drawing.Point(908, 10)
        Me.StepLbl.Name = "StepLbl"
        Me.StepLbl.Size = New System.Drawing.Size(39, 22)
        Me.StepLbl.TabIndex = 0
        Me.StepLbl.Text = "1/5"
        Me.StepLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(121, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "K.-Art:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KonsulArtCbx
        '
        Me.KonsulArtCbx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KonsulArtCbx.FormattingEnabled = True
        Me.KonsulArtCbx.Location = New System.Drawing.Point(195, 7)
        Me.KonsulArtCbx.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.KonsulArtCbx.Name = "KonsulArtCbx"
        Me.KonsulArtCbx.Size = New System.Drawing.Size(181, 24)
        Me.KonsulArtCbx.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(382, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 22)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Karte:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SVNRTbx
        '
        Me.SVNRTbx.Location = New System.Drawing.Point(633, 10)
        Me.SVNRTbx.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SVNRTbx.Name = "SVNRTbx"
        Me.SVNRTbx.Size = New System.Drawing.Size(88, 22)
        Me.SVNRTbx.TabIndex = 5
        '
        'PruefenBtn
        '
        Me.PruefenBtn.Enabled = False
        Me.PruefenBtn.Location = New System.Drawing.Point(727, 10)
        Me.PruefenBtn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PruefenBtn.Name = "PruefenBtn"
        Me.PruefenBtn.Size = New System.Drawing.Size(152, 26)
        Me.PruefenBtn.TabIndex = 6
        Me.PruefenBtn.Text = "Konsultation"
        Me.PruefenBtn.UseVisualStyleBackColor = True
        '
        'TickTack
        '
        Me.TickTack.Enabled = True
        Me.TickTack.Interval = 357
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 22)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Fach:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FachgruppeCbx
        '
        Me.FachgruppeCbx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FachgruppeCbx.FormattingEnabled = True
        Me.FachgruppeCbx.Location = New System.Drawing.Point(70, 8)
        Me.FachgruppeCbx.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FachgruppeCbx.Name = "FachgruppeCbx"
        Me.FachgruppeCbx.Size = New System.Drawing.Size(54, 24)
        Me.FachgruppeCbx.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(7, 102)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(950, 3)
        Me.Panel1.TabIndex = 9
        '
        'KartenInfoTbx
        '
        Me.KartenInfoTbx.Location = New System.Drawing.Point(443, 7)
        Me.KartenInfoTbx.Multiline = True
        Me.KartenInfoTbx.Name = "KartenInfoTbx"
        Me.KartenInfoTbx.Size = New System.Drawing.Size(184, 86)
        Me.KartenInfoTbx.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 22)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Versicherter:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VersicherterTbx
        '
        Me.VersicherterTbx.Location = New System.Drawing.Point(130, 151)
        Me.VersicherterTbx.Multiline = True
        Me.VersicherterTbx.Name = "VersicherterTbx"
        Me.VersicherterTbx.ReadOnly = True
        Me.VersicherterTbx.Size = New System.Drawing.Size(817, 22)
        Me.VersicherterTbx.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(11, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 22)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Angehöriger:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AngehoerigerTbx
        '
        Me.AngehoerigerTbx.Location = New System.Drawing.Point(130, 186)
        Me.AngehoerigerTbx.Multiline = True
        Me.AngehoerigerTbx.Name = "AngehoerigerTbx"
        Me.AngehoerigerTbx.ReadOnly = True
        Me.AngehoerigerTbx.Size = New System.Drawing.Size(817, 22)
        Me.AngehoerigerTbx.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(11, 219)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 22)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Anspruchsart:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AnspruchsArtTbx
        '
        Me.AnspruchsArtTbx.Location = New System.Drawing.Point(130, 219)
        Me.AnspruchsArtTbx.Multiline = True
        Me.AnspruchsArtTbx.Name = "AnspruchsArtTbx"
        Me.AnspruchsArtTbx.ReadOnly = True
        Me.AnspruchsArtTbx.Size = New System.Drawing.Size(817, 22)
        Me.AnspruchsArtTbx.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 253)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 22)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Datum:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DatumTbx
        '
        Me.DatumTbx.Location = New System.Drawing.Point(131, 253)
        Me.DatumTbx.Multiline = True
        Me.DatumTbx.Name = "DatumTbx"
        Me.DatumTbx.ReadOnly = True
        Me.DatumTbx.Size = New System.Drawing.Size(817, 22)
        Me.DatumTbx.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(11, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 22)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Konsultation:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KonsultationTbx
        '
        Me.KonsultationTbx.Location = New System.Drawing.Point(131, 288)
        Me.KonsultationTbx.Multiline = True
        Me.KonsultationTbx.Name = "KonsultationTbx"
        Me.KonsultationTbx.ReadOnly = True
        Me.KonsultationTbx.Size = New System.Drawing.Size(817, 22)
        Me.KonsultationTbx.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 22)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Kostenanteil:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KostenanteilBefreitTbx
        '
        Me.KostenanteilBefreitTbx.Location = New System.Drawing.Point(131, 322)
        Me.KostenanteilBefreitTbx.Multiline = True
        Me.KostenanteilBefreitTbx.Name = "KostenanteilBefreitTbx"
        Me.KostenanteilBefreitTbx.ReadOnly = True
        Me.KostenanteilBefreitTbx.Size = New System.Drawing.Size(817, 22)
        Me.KostenanteilBefreitTbx.TabIndex = 23
        '
        'RezeptgebuehrBefreitTbx
        '
        Me.RezeptgebuehrBefreitTbx.Location = New System.Drawing.Point(131, 359)
        Me.RezeptgebuehrBefreitTbx.Multiline = True
        Me.RezeptgebuehrBefreitTbx.Name = "RezeptgebuehrBefreitTbx"
        Me.RezeptgebuehrBefreitTbx.ReadOnly = True
        Me.RezeptgebuehrBefreitTbx.Size = New System.Drawing.Size(817, 22)
        Me.RezeptgebuehrBefreitTbx.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 359)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 22)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Rezeptgebühr:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VersicherungTbx
        '
        Me.VersicherungTbx.Location = New System.Drawing.Point(130, 113)
        Me.VersicherungTbx.Multiline = True
        Me.VersicherungTbx.Name = "VersicherungTbx"
        Me.VersicherungTbx.ReadOnly = True
        Me.VersicherungTbx.Size = New System.Drawing.Size(817, 22)
        Me.VersicherungTbx.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(11, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 22)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Versicherung:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'KassenCbx
        '
        Me.KassenCbx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KassenCbx.FormattingEnabled = True
        Me.KassenCbx.Location = New System.Drawing.Point(195, 48)
        Me.KassenCbx.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.KassenCbx.Name = "KassenCbx"
        Me.KassenCbx.Size = New System.Drawing.Size(181, 24)
        Me.KassenCbx.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(121, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 22)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Kassa:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(7, 395)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(950, 3)
        Me.Panel2.TabIndex = 30
        '
        'RezeptSuchen
        '
        Me.RezeptSuchen.Enabled = False
        Me.RezeptSuchen.Location = New System.Drawing.Point(7, 415)
        Me.RezeptSuchen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RezeptSuchen.Name = "RezeptSuchen"
        Me.RezeptSuchen.Size = New System.Drawing.Size(152, 26)
        Me.RezeptSuchen.TabIndex = 31
        Me.RezeptSuchen.Text = "eREZ suchen"
        Me.RezeptSuchen.UseVisualStyleBackColor = True
        '
        'RezeptAusstellen
        '
        Me.RezeptAusstellen.Enabled = False
        Me.RezeptAusstellen.Location = New System.Drawing.Point(165, 415)
        Me.RezeptAusstellen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RezeptAusstellen.Name = "RezeptAusstellen"
        Me.RezeptAusstellen.Size = New System.Drawing.Size(152, 26)
        Me.RezeptAusstellen.TabIndex = 32
        Me.RezeptAusstellen.Text = "eREZ ausstellen"
        Me.RezeptAusstellen.UseVisualStyleBackColor = True
        '
        'KonsultationEintragen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 453)
        Me.Controls.Add(Me.RezeptAusstellen)
        Me.Controls.Add(Me.RezeptSuchen)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.KassenCbx)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.VersicherungTbx)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.RezeptgebuehrBefreitTbx)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.KostenanteilBefreitTbx)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.KonsultationTbx)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DatumTbx)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AnspruchsArtTbx)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AngehoerigerTbx)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.VersicherterTbx)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.KartenInfoTbx)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FachgruppeCbx)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PruefenBtn)
        Me.Controls.Add(Me.SVNRTbx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.KonsulArtCbx)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StepLbl)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "KonsultationEintragen"
        Me.Text = "Konsultation erfassen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StepLbl As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents KonsulArtCbx As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents SVNRTbx As TextBox
    Friend WithEvents PruefenBtn As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents FachgruppeCbx As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents KartenInfoTbx As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents VersicherterTbx As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents AngehoerigerTbx As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents AnspruchsArtTbx As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents DatumTbx As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents KonsultationTbx As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents KostenanteilBefreitTbx As TextBox
    Friend WithEvents RezeptgebuehrBefreitTbx As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents VersicherungTbx As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents KassenCbx As ComboBox
    Friend WithEvents Label12 As Label
    Private WithEvents TickTack As Timer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents RezeptSuchen As Button
    Friend WithEvents RezeptAusstellen As Button
End Class
