<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ERezeptAusstellen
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
        Me.AusstellenButton = New System.Windows.Forms.Button()
        Me.AbbrechenButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PatientInfoLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VersInfoLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.KasseInfoLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MedSucheText = New System.Windows.Forms.TextBox()
        Me.MedSuchenButten = New System.Windows.Forms.Button()
        Me.MedikamentNurTagesbedarfCheckBox = New System.Windows.Forms.CheckBox()
        Me.LeerenButton = New System.Windows.Forms.Button()
        Me.EntfernenButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MedikamentMIRCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MedikamentAnmerkungText = New System.Windows.Forms.TextBox()
        Me.HinzufuegenButton = New System.Windows.Forms.Button()
        Me.MedikamentWechselWirksamCheckBox = New System.Windows.Forms.CheckBox()
        Me.MedikamenteListBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MedMengeTxt = New System.Windows.Forms.TextBox()
        Me.DosierungComboBox = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MengenArtTxt = New System.Windows.Forms.TextBox()
        Me.VerordnungenListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MengeACMtxt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MengeACDtxt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MengeACVtxt = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MengeHStxt = New System.Windows.Forms.TextBox()
        Me.KassaCodeLabel = New System.Windows.Forms.Label()
        Me.PrivatRezeptCbx = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'AusstellenButton
        '
        Me.AusstellenButton.Location = New System.Drawing.Point(584, 442)
        Me.AusstellenButton.Name = "AusstellenButton"
        Me.AusstellenButton.Size = New System.Drawing.Size(175, 26)
        Me.AusstellenButton.TabIndex = 30
        Me.AusstellenButton.Text = "Ausstellen"
        Me.AusstellenButton.UseVisualStyleBackColor = True
        '
        'AbbrechenButton
        '
        Me.AbbrechenButton.Location = New System.Drawing.Point(402, 442)
        Me.AbbrechenButton.Name = "AbbrechenButton"
        Me.AbbrechenButton.Size = New System.Drawing.Size(175, 26)
        Me.AbbrechenButton.TabIndex = 29
        Me.AbbrechenButton.Text = "Abbruch"
        Me.AbbrechenButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Patient:"
        '
        'PatientInfoLabel
        '
        Me.PatientInfoLabel.Location = New System.Drawing.Point(106, 44)
        Me.PatientInfoLabel.Name = "PatientInfoLabel"
        Me.PatientInfoLabel.Size = New System.Drawing.Size(653, 16)
        Me.PatientInfoLabel.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Versichert:"
        '
        'VersInfoLabel
        '
        Me.VersInfoLabel.Location = New System.Drawing.Point(106, 70)
        Me.VersInfoLabel.Name = "VersInfoLabel"
        Me.VersInfoLabel.Size = New System.Drawing.Size(653, 16)
        Me.VersInfoLabel.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Kasse:"
        '
        'KasseInfoLabel
        '
        Me.KasseInfoLabel.Location = New System.Drawing.Point(190, 95)
        Me.KasseInfoLabel.Name = "KasseInfoLabel"
        Me.KasseInfoLabel.Size = New System.Drawing.Size(570, 16)
        Me.KasseInfoLabel.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Medikament:"
        '
        'MedSucheText
        '
        Me.MedSucheText.Location = New System.Drawing.Point(114, 121)
        Me.MedSucheText.Name = "MedSucheText"
        Me.MedSucheText.Size = New System.Drawing.Size(238, 22)
        Me.MedSucheText.TabIndex = 7
        '
        'MedSuchenButten
        '
        Me.MedSuchenButten.Location = New System.Drawing.Point(666, 119)
        Me.MedSuchenButten.Name = "MedSuchenButten"
        Me.MedSuchenButten.Size = New System.Drawing.Size(93, 26)
        Me.MedSuchenButten.TabIndex = 9
        Me.MedSuchenButten.Text = "Suche"
        Me.MedSuchenButten.UseVisualStyleBackColor = True
        '
        'MedikamentNurTagesbedarfCheckBox
        '
        Me.MedikamentNurTagesbedarfCheckBox.AutoSize = True
        Me.MedikamentNurTagesbedarfCheckBox.Enabled = False
        Me.MedikamentNurTagesbedarfCheckBox.Location = New System.Drawing.Point(402, 195)
        Me.MedikamentNurTagesbedarfCheckBox.Name = "MedikamentNurTagesbedarfCheckBox"
        Me.MedikamentNurTagesbedarfCheckBox.Size = New System.Drawing.Size(126, 20)
        Me.MedikamentNurTagesbedarfCheckBox.TabIndex = 12
        Me.MedikamentNurTagesbedarfCheckBox.Text = "nur Tagesbedarf"
        Me.MedikamentNurTagesbedarfCheckBox.UseVisualStyleBackColor = True
        Me.MedikamentNurTagesbedarfCheckBox.Visible = False
        '
        'LeerenButton
        '
        Me.LeerenButton.Location = New System.Drawing.Point(28, 442)
        Me.LeerenButton.Name = "LeerenButton"
        Me.LeerenButton.Size = New System.Drawing.Size(98, 26)
        Me.LeerenButton.TabIndex = 27
        Me.LeerenButton.Text = "Leeren"
        Me.LeerenButton.UseVisualStyleBackColor = True
        '
        'EntfernenButton
        '
        Me.EntfernenButton.Location = New System.Drawing.Point(132, 442)
        Me.EntfernenButton.Name = "EntfernenButton"
        Me.EntfernenButton.Size = New System.Drawing.Size(98, 26)
        Me.EntfernenButton.TabIndex = 28
        Me.EntfernenButton.Text = "Entfernen"
        Me.EntfernenButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Ergebnis:"
        '
        'MedikamentMIRCheckBox
        '
        Me.MedikamentMIRCheckBox.AutoSize = True
        Me.MedikamentMIRCheckBox.Enabled = False
        Me.MedikamentMIRCheckBox.Location = New System.Drawing.Point(546, 195)
        Me.MedikamentMIRCheckBox.Name = "MedikamentMIRCheckBox"
        Me.MedikamentMIRCheckBox.Size = New System.Drawing.Size(213, 20)
        Me.MedikamentMIRCheckBox.TabIndex = 13
        Me.MedikamentMIRCheckBox.Text = "Morbus Infectiosus Referendus "
        Me.MedikamentMIRCheckBox.UseVisualStyleBackColor = True
        Me.MedikamentMIRCheckBox.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 291)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Anmerkung:"
        '
        'MedikamentAnmerkungText
        '
        Me.MedikamentAnmerkungText.Location = New System.Drawing.Point(114, 288)
        Me.MedikamentAnmerkungText.Name = "MedikamentAnmerkungText"
        Me.MedikamentAnmerkungText.Size = New System.Drawing.Size(508, 22)
        Me.MedikamentAnmerkungText.TabIndex = 24
        '
        'HinzufuegenButton
        '
        Me.HinzufuegenButton.Location = New System.Drawing.Point(661, 286)
        Me.HinzufuegenButton.Name = "HinzufuegenButton"
        Me.HinzufuegenButton.Size = New System.Drawing.Size(98, 26)
        Me.HinzufuegenButton.TabIndex = 25
        Me.HinzufuegenButton.Text = "Hinzufügen"
        Me.HinzufuegenButton.UseVisualStyleBackColor = True
        '
        'MedikamentWechselWirksamCheckBox
        '
        Me.MedikamentWechselWirksamCheckBox.AutoSize = True
        Me.MedikamentWechselWirksamCheckBox.Enabled = False
        Me.MedikamentWechselWirksamCheckBox.Location = New System.Drawing.Point(481, 123)
        Me.MedikamentWechselWirksamCheckBox.Name = "MedikamentWechselWirksamCheckBox"
        Me.MedikamentWechselWirksamCheckBox.Size = New System.Drawing.Size(179, 20)
        Me.MedikamentWechselWirksamCheckBox.TabIndex = 8
        Me.MedikamentWechselWirksamCheckBox.Text = "Wechselwirkungsrelevant"
        Me.MedikamentWechselWirksamCheckBox.UseVisualStyleBackColor = True
        Me.MedikamentWechselWirksamCheckBox.Visible = False
        '
        'MedikamenteListBox
        '
        Me.MedikamenteListBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MedikamenteListBox.FormattingEnabled = True
        Me.MedikamenteListBox.Location = New System.Drawing.Point(114, 160)
        Me.MedikamenteListBox.Name = "MedikamenteListBox"
        Me.MedikamenteListBox.Size = New System.Drawing.Size(645, 24)
        Me.MedikamenteListBox.TabIndex = 22
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Dosierung:"
        '
        'MedMengeTxt
        '
        Me.MedMengeTxt.Enabled = False
        Me.MedMengeTxt.Location = New System.Drawing.Point(302, 535)
        Me.MedMengeTxt.Name = "MedMengeTxt"
        Me.MedMengeTxt.Size = New System.Drawing.Size(74, 22)
        Me.MedMengeTxt.TabIndex = 24
        Me.MedMengeTxt.Visible = False
        '
        'DosierungComboBox
        '
        Me.DosierungComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DosierungComboBox.Enabled = False
        Me.DosierungComboBox.FormattingEnabled = True
        Me.DosierungComboBox.Items.AddRange(New Object() {"(einfach)", "Einzeldosierung", "Tagesdosierung", "tagweise ED", "tagweise TD"})
        Me.DosierungComboBox.Location = New System.Drawing.Point(30, 535)
        Me.DosierungComboBox.Name = "DosierungComboBox"
        Me.DosierungComboBox.Size = New System.Drawing.Size(180, 24)
        Me.DosierungComboBox.TabIndex = 25
        Me.DosierungComboBox.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(235, 538)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Menge:"
        Me.Label8.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(382, 538)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 16)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Mengenart:"
        Me.Label9.Visible = False
        '
        'MengenArtTxt
        '
        Me.MengenArtTxt.Enabled = False
        Me.MengenArtTxt.Location = New System.Drawing.Point(463, 535)
        Me.MengenArtTxt.Name = "MengenArtTxt"
        Me.MengenArtTxt.Size = New System.Drawing.Size(74, 22)
        Me.MengenArtTxt.TabIndex = 28
        Me.MengenArtTxt.Visible = False
        '
        'VerordnungenListView
        '
        Me.VerordnungenListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader3})
        Me.VerordnungenListView.FullRowSelect = True
        Me.VerordnungenListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.VerordnungenListView.HideSelection = False
        Me.VerordnungenListView.Location = New System.Drawing.Point(28, 322)
        Me.VerordnungenListView.MultiSelect = False
        Me.VerordnungenListView.Name = "VerordnungenListView"
        Me.VerordnungenListView.Size = New System.Drawing.Size(731, 114)
        Me.VerordnungenListView.TabIndex = 26
        Me.VerordnungenListView.UseCompatibleStateImageBehavior = False
        Me.VerordnungenListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "pos"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "pzn"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "handelsname"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "dosis"
        Me.ColumnHeader5.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "anmerkung"
        Me.ColumnHeader3.Width = 240
        '
        'MengeACMtxt
        '
        Me.MengeACMtxt.Location = New System.Drawing.Point(114, 247)
        Me.MengeACMtxt.Name = "MengeACMtxt"
        Me.MengeACMtxt.Size = New System.Drawing.Size(100, 22)
        Me.MengeACMtxt.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(114, 228)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Morgens/ACM"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(220, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Mittags/ACD"
        '
        'MengeACDtxt
        '
        Me.MengeACDtxt.Location = New System.Drawing.Point(220, 247)
        Me.MengeACDtxt.Name = "MengeACDtxt"
        Me.MengeACDtxt.Size = New System.Drawing.Size(100, 22)
        Me.MengeACDtxt.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(326, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Abends/ACV"
        '
        'MengeACVtxt
        '
        Me.MengeACVtxt.Location = New System.Drawing.Point(326, 247)
        Me.MengeACVtxt.Name = "MengeACVtxt"
        Me.MengeACVtxt.Size = New System.Drawing.Size(100, 22)
        Me.MengeACVtxt.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(432, 228)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Nachts/HS"
        '
        'MengeHStxt
        '
        Me.MengeHStxt.Location = New System.Drawing.Point(432, 247)
        Me.MengeHStxt.Name = "MengeHStxt"
        Me.MengeHStxt.Size = New System.Drawing.Size(100, 22)
        Me.MengeHStxt.TabIndex = 22
        '
        'KassaCodeLabel
        '
        Me.KassaCodeLabel.Location = New System.Drawing.Point(106, 95)
        Me.KassaCodeLabel.Name = "KassaCodeLabel"
        Me.KassaCodeLabel.Size = New System.Drawing.Size(70, 16)
        Me.KassaCodeLabel.TabIndex = 31
        '
        'PrivatRezeptCbx
        '
        Me.PrivatRezeptCbx.AutoSize = True
        Me.PrivatRezeptCbx.Location = New System.Drawing.Point(28, 13)
        Me.PrivatRezeptCbx.Name = "PrivatRezeptCbx"
        Me.PrivatRezeptCbx.Size = New System.Drawing.Size(161, 20)
        Me.PrivatRezeptCbx.TabIndex = 32
        Me.PrivatRezeptCbx.Text = "Privatrezept ausstellen"
        Me.PrivatRezeptCbx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PrivatRezeptCbx.UseVisualStyleBackColor = True
        '
        'ERezeptAusstellen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 478)
        Me.Controls.Add(Me.PrivatRezeptCbx)
        Me.Controls.Add(Me.KassaCodeLabel)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.MengeHStxt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.MengeACVtxt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.MengeACDtxt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.MengeACMtxt)
        Me.Controls.Add(Me.MengenArtTxt)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DosierungComboBox)
        Me.Controls.Add(Me.MedMengeTxt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MedikamenteListBox)
        Me.Controls.Add(Me.MedikamentWechselWirksamCheckBox)
        Me.Controls.Add(Me.HinzufuegenButton)
        Me.Controls.Add(Me.MedikamentAnmerkungText)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MedikamentMIRCheckBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.EntfernenButton)
        Me.Controls.Add(Me.LeerenButton)
        Me.Controls.Add(Me.MedikamentNurTagesbedarfCheckBox)
        Me.Controls.Add(Me.MedSuchenButten)
        Me.Controls.Add(Me.MedSucheText)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.VerordnungenListView)
        Me.Controls.Add(Me.KasseInfoLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.VersInfoLabel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PatientInfoLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AbbrechenButton)
        Me.Controls.Add(Me.AusstellenButton)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ERezeptAusstellen"
        Me.Text = "   "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AusstellenButton As Windows.Forms.Button
    Friend WithEvents AbbrechenButton As Windows.Forms.Button
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents PatientInfoLabel As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents VersInfoLabel As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents KasseInfoLabel As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents MedSucheText As Windows.Forms.TextBox
    Friend WithEvents MedSuchenButten As Windows.Forms.Button
    Friend WithEvents MedikamentNurTagesbedarfCheckBox As Windows.Forms.CheckBox
    Friend WithEvents LeerenButton As Windows.Forms.Button
    Friend WithEvents EntfernenButton As Windows.Forms.Button
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents MedikamentMIRCheckBox As Windows.Forms.CheckBox
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents MedikamentAnmerkungText As Windows.Forms.TextBox
    Friend WithEvents HinzufuegenButton As Windows.Forms.Button
    Friend WithEvents MedikamentWechselWirksamCheckBox As Windows.Forms.CheckBox
    Friend WithEvents MedikamenteListBox As Windows.Forms.ComboBox
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents MedMengeTxt As Windows.Forms.TextBox
    Friend WithEvents DosierungComboBox As Windows.Forms.ComboBox
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents MengenArtTxt As Windows.Forms.TextBox
    Friend WithEvents VerordnungenListView As Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As Windows.Forms.ColumnHeader
    Friend WithEvents MengeACMtxt As Windows.Forms.TextBox
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents MengeACDtxt As Windows.Forms.TextBox
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents MengeACVtxt As Windows.Forms.TextBox
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents MengeHStxt As Windows.Forms.TextBox
    Friend WithEvents ColumnHeader5 As Windows.Forms.ColumnHeader
    Friend WithEvents KassaCodeLabel As Windows.Forms.Label
    Friend WithEvents PrivatRezeptCbx As Windows.Forms.CheckBox
End Class
