<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaehleOrdinationID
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
        Me.Liste = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.Verwenden = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListeFG = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Liste
        '
        Me.Liste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Liste.FormattingEnabled = True
        Me.Liste.Location = New System.Drawing.Point(50, 12)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(335, 24)
        Me.Liste.Sorted = True
        Me.Liste.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ordi:"
        '
        'Abbruch
        '
        Me.Abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbruch.Location = New System.Drawing.Point(187, 84)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(96, 25)
        Me.Abbruch.TabIndex = 4
        Me.Abbruch.Text = "Abbrechen"
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'Verwenden
        '
        Me.Verwenden.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Verwenden.Location = New System.Drawing.Point(289, 84)
        Me.Verwenden.Name = "Verwenden"
        Me.Verwenden.Size = New System.Drawing.Size(96, 25)
        Me.Verwenden.TabIndex = 5
        Me.Verwenden.Text = "Verwenden"
        Me.Verwenden.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fach:"
        '
        'ListeFG
        '
        Me.ListeFG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListeFG.FormattingEnabled = True
        Me.ListeFG.Location = New System.Drawing.Point(50, 44)
        Me.ListeFG.Name = "ListeFG"
        Me.ListeFG.Size = New System.Drawing.Size(335, 24)
        Me.ListeFG.Sorted = True
        Me.ListeFG.TabIndex = 3
        '
        'WaehleOrdinationID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(397, 121)
        Me.ControlBox = False
        Me.Controls.Add(Me.ListeFG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.Verwenden)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Liste)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "WaehleOrdinationID"
        Me.Text = "Ordination auswählen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Liste As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Abbruch As System.Windows.Forms.Button
    Friend WithEvents Verwenden As System.Windows.Forms.Button
    Friend WithEvents Label2 As Label
    Friend WithEvents ListeFG As ComboBox
End Class
