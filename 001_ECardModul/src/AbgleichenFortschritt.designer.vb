<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbgleichenFortschritt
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
        Me.InfoZeile = New System.Windows.Forms.Label()
        Me.Fortschrittsbalken = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'InfoZeile
        '
        Me.InfoZeile.AutoSize = True
        Me.InfoZeile.Location = New System.Drawing.Point(15, 72)
        Me.InfoZeile.Name = "InfoZeile"
        Me.InfoZeile.Size = New System.Drawing.Size(568, 16)
        Me.InfoZeile.TabIndex = 0
        Me.InfoZeile.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        '
        'Fortschrittsbalken
        '
        Me.Fortschrittsbalken.Location = New System.Drawing.Point(12, 12)
        Me.Fortschrittsbalken.Name = "Fortschrittsbalken"
        Me.Fortschrittsbalken.Size = New System.Drawing.Size(618, 36)
        Me.Fortschrittsbalken.TabIndex = 1
        '
        'AbgleichenFortschritt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 104)
        Me.Controls.Add(Me.Fortschrittsbalken)
        Me.Controls.Add(Me.InfoZeile)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "AbgleichenFortschritt"
        Me.Text = "Konsultationsdaten werden geholt und verarbeitet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents InfoZeile As Label
    Friend WithEvents Fortschrittsbalken As ProgressBar
End Class
