<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ERezepteUebersicht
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
        Me.SchliessenBtn = New System.Windows.Forms.Button()
        Me.StornoBtn = New System.Windows.Forms.Button()
        Me.FetchBtn = New System.Windows.Forms.Button()
        Me.RefreshBtn = New System.Windows.Forms.Button()
        Me.RezeptListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'SchliessenBtn
        '
        Me.SchliessenBtn.Location = New System.Drawing.Point(828, 388)
        Me.SchliessenBtn.Name = "SchliessenBtn"
        Me.SchliessenBtn.Size = New System.Drawing.Size(153, 34)
        Me.SchliessenBtn.TabIndex = 10
        Me.SchliessenBtn.Text = "Schliessen"
        Me.SchliessenBtn.UseVisualStyleBackColor = True
        '
        'StornoBtn
        '
        Me.StornoBtn.Location = New System.Drawing.Point(12, 388)
        Me.StornoBtn.Name = "StornoBtn"
        Me.StornoBtn.Size = New System.Drawing.Size(153, 34)
        Me.StornoBtn.TabIndex = 11
        Me.StornoBtn.Text = "Stornieren"
        Me.StornoBtn.UseVisualStyleBackColor = True
        '
        'FetchBtn
        '
        Me.FetchBtn.Location = New System.Drawing.Point(171, 388)
        Me.FetchBtn.Name = "FetchBtn"
        Me.FetchBtn.Size = New System.Drawing.Size(153, 34)
        Me.FetchBtn.TabIndex = 12
        Me.FetchBtn.Text = "Öffnen"
        Me.FetchBtn.UseVisualStyleBackColor = True
        '
        'RezeptListView
        '
        Me.RezeptListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.RezeptListView.FullRowSelect = True
        Me.RezeptListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.RezeptListView.HideSelection = False
        Me.RezeptListView.Location = New System.Drawing.Point(12, 12)
        Me.RezeptListView.MultiSelect = False
        Me.RezeptListView.Name = "RezeptListView"
        Me.RezeptListView.Size = New System.Drawing.Size(969, 370)
        Me.RezeptListView.TabIndex = 13
        Me.RezeptListView.UseCompatibleStateImageBehavior = False
        Me.RezeptListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Datum"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 180
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Medikamente"
        Me.ColumnHeader3.Width = 420
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Storniert"
        Me.ColumnHeader4.Width = 180
        '
        'RefreshBtn
        '
        Me.RefreshBtn.Location = New System.Drawing.Point(330, 388)
        Me.RefreshBtn.Name = "RefreshBtn"
        Me.RefreshBtn.Size = New System.Drawing.Size(153, 34)
        Me.RefreshBtn.TabIndex = 13
        Me.RefreshBtn.Text = "Aktualisieren"
        Me.RefreshBtn.UseVisualStyleBackColor = True
        '
        'ERezepteUebersicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 431)
        Me.Controls.Add(Me.RezeptListView)
        Me.Controls.Add(Me.FetchBtn)
        Me.Controls.Add(Me.RefreshBtn)
        Me.Controls.Add(Me.StornoBtn)
        Me.Controls.Add(Me.SchliessenBtn)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ERezepteUebersicht"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ERezepteUebersicht"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SchliessenBtn As System.Windows.Forms.Button
    Friend WithEvents StornoBtn As System.Windows.Forms.Button
    Friend WithEvents FetchBtn As System.Windows.Forms.Button
    Friend WithEvents RezeptListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RefreshBtn As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
End Class
