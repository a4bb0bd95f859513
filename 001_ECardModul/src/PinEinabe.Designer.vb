<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PinEinabe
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
        Me.OCardInfo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OCardArztname = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PIN = New System.Windows.Forms.TextBox()
        Me.PinMerken = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Verwenden
        '
        Me.Verwenden.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Verwenden.Location = New System.Drawing.Point(231, 172)
        Me.Verwenden.Name = "Verwenden"
        Me.Verwenden.Size = New System.Drawing.Size(96, 25)
        Me.Verwenden.TabIndex = 6
        Me.Verwenden.Text = "Verwenden"
        Me.Verwenden.UseVisualStyleBackColor = True
        '
        'Abbruch
        '
        Me.Abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbruch.Location = New System.Drawing.Point(129, 172)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(96, 25)
        Me.Abbruch.TabIndex = 5
        Me.Abbruch.Text = "Abbrechen"
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'OCardInfo
        '
        Me.OCardInfo.BackColor = System.Drawing.SystemColors.Control
        Me.OCardInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OCardInfo.Location = New System.Drawing.Point(78, 42)
        Me.OCardInfo.Multiline = True
        Me.OCardInfo.Name = "OCardInfo"
        Me.OCardInfo.Size = New System.Drawing.Size(249, 87)
        Me.OCardInfo.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "OCARD:"
        '
        'OCardArztname
        '
        Me.OCardArztname.AutoSize = True
        Me.OCardArztname.Location = New System.Drawing.Point(78, 9)
        Me.OCardArztname.Name = "OCardArztname"
        Me.OCardArztname.Size = New System.Drawing.Size(233, 16)
        Me.OCardArztname.TabIndex = 1
        Me.OCardArztname.Text = "Dr. Anna Beispiel, MSc XXXXXXXXXXXXX"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "PIN:"
        '
        'PIN
        '
        Me.PIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PIN.Location = New System.Drawing.Point(78, 135)
        Me.PIN.MaxLength = 8
        Me.PIN.Name = "PIN"
        Me.PIN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PIN.Size = New System.Drawing.Size(71, 22)
        Me.PIN.TabIndex = 4
        Me.PIN.Text = "ABCD"
        '
        'PinMerken
        '
        Me.PinMerken.Location = New System.Drawing.Point(178, 137)
        Me.PinMerken.Name = "PinMerken"
        Me.PinMerken.Size = New System.Drawing.Size(149, 18)
        Me.PinMerken.TabIndex = 7
        Me.PinMerken.Text = "merken"
        Me.PinMerken.UseVisualStyleBackColor = True
        '
        'PinEinabe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 213)
        Me.ControlBox = False
        Me.Controls.Add(Me.PinMerken)
        Me.Controls.Add(Me.PIN)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OCardArztname)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OCardInfo)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.Verwenden)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PinEinabe"
        Me.Text = "PIN für die OCARD eingeben"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Verwenden As Button
    Friend WithEvents Abbruch As Button
    Friend WithEvents OCardInfo As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents OCardArztname As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PIN As TextBox
    Friend WithEvents PinMerken As CheckBox
End Class
