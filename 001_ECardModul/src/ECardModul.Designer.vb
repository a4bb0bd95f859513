<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ECardModul
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ECardModul))
        Me.AllgemeinLog = New System.Windows.Forms.TextBox()
        Me.DialogeSchliessen = New System.Windows.Forms.Button()
        Me.PruefeReaktivierenTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GinaReaktivieren = New System.Windows.Forms.Button()
        Me.KartenLeserLog = New System.Windows.Forms.TextBox()
        Me.DialogeLog = New System.Windows.Forms.TextBox()
        Me.PruefeDialogeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Abgleichen = New System.Windows.Forms.Button()
        Me.GINAFehlerZuletzt = New System.Windows.Forms.Label()
        Me.CardTest = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'AllgemeinLog
        '
        Me.AllgemeinLog.BackColor = System.Drawing.SystemColors.Control
        Me.AllgemeinLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllgemeinLog.Location = New System.Drawing.Point(12, 82)
        Me.AllgemeinLog.Multiline = True
        Me.AllgemeinLog.Name = "AllgemeinLog"
        Me.AllgemeinLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AllgemeinLog.Size = New System.Drawing.Size(302, 77)
        Me.AllgemeinLog.TabIndex = 3
        '
        'DialogeSchliessen
        '
        Me.DialogeSchliessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialogeSchliessen.Location = New System.Drawing.Point(12, 12)
        Me.DialogeSchliessen.Name = "DialogeSchliessen"
        Me.DialogeSchliessen.Size = New System.Drawing.Size(145, 29)
        Me.DialogeSchliessen.TabIndex = 0
        Me.DialogeSchliessen.Text = "Dialog schliessen"
        Me.DialogeSchliessen.UseVisualStyleBackColor = True
        '
        'PruefeReaktivierenTimer
        '
        Me.PruefeReaktivierenTimer.Interval = 5053
        '
        'GinaReaktivieren
        '
        Me.GinaReaktivieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GinaReaktivieren.Location = New System.Drawing.Point(12, 47)
        Me.GinaReaktivieren.Name = "GinaReaktivieren"
        Me.GinaReaktivieren.Size = New System.Drawing.Size(145, 29)
        Me.GinaReaktivieren.TabIndex = 1
        Me.GinaReaktivieren.Text = "GINA testen"
        Me.GinaReaktivieren.UseVisualStyleBackColor = True
        '
        'KartenLeserLog
        '
        Me.KartenLeserLog.BackColor = System.Drawing.SystemColors.Control
        Me.KartenLeserLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KartenLeserLog.Location = New System.Drawing.Point(12, 165)
        Me.KartenLeserLog.Multiline = True
        Me.KartenLeserLog.Name = "KartenLeserLog"
        Me.KartenLeserLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.KartenLeserLog.Size = New System.Drawing.Size(302, 78)
        Me.KartenLeserLog.TabIndex = 4
        '
        'DialogeLog
        '
        Me.DialogeLog.BackColor = System.Drawing.SystemColors.Control
        Me.DialogeLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialogeLog.Location = New System.Drawing.Point(12, 250)
        Me.DialogeLog.Multiline = True
        Me.DialogeLog.Name = "DialogeLog"
        Me.DialogeLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DialogeLog.Size = New System.Drawing.Size(302, 47)
        Me.DialogeLog.TabIndex = 5
        '
        'PruefeDialogeTimer
        '
        Me.PruefeDialogeTimer.Interval = 9877
        '
        'Abgleichen
        '
        Me.Abgleichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Abgleichen.Location = New System.Drawing.Point(169, 12)
        Me.Abgleichen.Name = "Abgleichen"
        Me.Abgleichen.Size = New System.Drawing.Size(145, 29)
        Me.Abgleichen.TabIndex = 2
        Me.Abgleichen.Text = "Abgleichen"
        Me.Abgleichen.UseVisualStyleBackColor = True
        '
        'GINAFehlerZuletzt
        '
        Me.GINAFehlerZuletzt.Location = New System.Drawing.Point(12, 285)
        Me.GINAFehlerZuletzt.Name = "GINAFehlerZuletzt"
        Me.GINAFehlerZuletzt.Size = New System.Drawing.Size(302, 40)
        Me.GINAFehlerZuletzt.TabIndex = 7
        Me.GINAFehlerZuletzt.Visible = False
        '
        'CardTest
        '
        Me.CardTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardTest.Location = New System.Drawing.Point(169, 47)
        Me.CardTest.Name = "CardTest"
        Me.CardTest.Size = New System.Drawing.Size(145, 29)
        Me.CardTest.TabIndex = 8
        Me.CardTest.Text = "Karte testen"
        Me.CardTest.UseVisualStyleBackColor = True
        '
        'ECardModul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(326, 303)
        Me.Controls.Add(Me.CardTest)
        Me.Controls.Add(Me.Abgleichen)
        Me.Controls.Add(Me.DialogeLog)
        Me.Controls.Add(Me.KartenLeserLog)
        Me.Controls.Add(Me.GinaReaktivieren)
        Me.Controls.Add(Me.DialogeSchliessen)
        Me.Controls.Add(Me.AllgemeinLog)
        Me.Controls.Add(Me.GINAFehlerZuletzt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ECardModul"
        Me.Text = "ECard Modul"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AllgemeinLog As System.Windows.Forms.TextBox
    Friend WithEvents DialogeSchliessen As System.Windows.Forms.Button
    Friend WithEvents PruefeReaktivierenTimer As Timer
    Friend WithEvents GinaReaktivieren As Button
    Friend WithEvents KartenLeserLog As TextBox
    Friend WithEvents DialogeLog As TextBox
    Friend WithEvents PruefeDialogeTimer As Timer
    Friend WithEvents Abgleichen As Button
    Friend WithEvents GINAFehlerZuletzt As Label
    Friend WithEvents CardTest As Button
End Class
