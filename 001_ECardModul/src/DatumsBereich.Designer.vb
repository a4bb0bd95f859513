<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatumsBereich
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
        Me.Verwenden = New System.Windows.Forms.Button()
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VonDatum = New System.Windows.Forms.TextBox()
        Me.BisDatum = New System.Windows.Forms.TextBox()
        Me.TaeglicherDurchgang = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Verwenden
        '
        Me.Verwenden.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Verwenden.Location = New System.Drawing.Point(114, 140)
        Me.Verwenden.Name = "Verwenden"
        Me.Verwenden.Size = New System.Drawing.Size(117, 26)
        Me.Verwenden.TabIndex = 5
        Me.Verwenden.Text = "Verwenden"
        Me.Verwenden.UseVisualStyleBackColor = True
        '
        'Abbruch
        '
        Me.Abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbruch.Location = New System.Drawing.Point(13, 140)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(95, 26)
        Me.Abbruch.TabIndex = 4
        Me.Abbruch.Text = "Abbruch"
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Von:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Bis:"
        '
        'VonDatum
        '
        Me.VonDatum.Location = New System.Drawing.Point(66, 20)
        Me.VonDatum.MaxLength = 10
        Me.VonDatum.Name = "VonDatum"
        Me.VonDatum.Size = New System.Drawing.Size(143, 22)
        Me.VonDatum.TabIndex = 1
        '
        'BisDatum
        '
        Me.BisDatum.Location = New System.Drawing.Point(66, 61)
        Me.BisDatum.MaxLength = 10
        Me.BisDatum.Name = "BisDatum"
        Me.BisDatum.Size = New System.Drawing.Size(143, 22)
        Me.BisDatum.TabIndex = 3
        '
        'TaeglicherDurchgang
        '
        Me.TaeglicherDurchgang.Checked = True
        Me.TaeglicherDurchgang.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TaeglicherDurchgang.Enabled = False
        Me.TaeglicherDurchgang.Location = New System.Drawing.Point(13, 110)
        Me.TaeglicherDurchgang.Name = "TaeglicherDurchgang"
        Me.TaeglicherDurchgang.Size = New System.Drawing.Size(218, 26)
        Me.TaeglicherDurchgang.TabIndex = 6
        Me.TaeglicherDurchgang.Text = "Täglich (dauert länger)"
        Me.TaeglicherDurchgang.UseVisualStyleBackColor = True
        '
        'DatumsBereich
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(243, 184)
        Me.ControlBox = False
        Me.Controls.Add(Me.TaeglicherDurchgang)
        Me.Controls.Add(Me.BisDatum)
        Me.Controls.Add(Me.VonDatum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.Verwenden)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "DatumsBereich"
        Me.Text = "Datumsbereich festlegen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Verwenden As System.Windows.Forms.Button
    Friend WithEvents Abbruch As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VonDatum As System.Windows.Forms.TextBox
    Friend WithEvents BisDatum As System.Windows.Forms.TextBox
    Friend WithEvents TaeglicherDurchgang As System.Windows.Forms.CheckBox
End Class
