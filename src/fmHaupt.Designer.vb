<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmHaupt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmHaupt))
        Me.bnLoeschen = New System.Windows.Forms.Button()
        Me.bnClose = New System.Windows.Forms.Button()
        Me.bnWebsite = New System.Windows.Forms.Label()
        Me.bnHelp = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bnDurchsuchen = New System.Windows.Forms.Button()
        Me.cbPfad = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'bnLoeschen
        '
        Me.bnLoeschen.Location = New System.Drawing.Point(12, 201)
        Me.bnLoeschen.Name = "bnLoeschen"
        Me.bnLoeschen.Size = New System.Drawing.Size(75, 23)
        Me.bnLoeschen.TabIndex = 0
        Me.bnLoeschen.Text = "&Löschen"
        Me.bnLoeschen.UseVisualStyleBackColor = True
        '
        'bnClose
        '
        Me.bnClose.Location = New System.Drawing.Point(264, 201)
        Me.bnClose.Name = "bnClose"
        Me.bnClose.Size = New System.Drawing.Size(75, 23)
        Me.bnClose.TabIndex = 1
        Me.bnClose.Text = "&Close"
        Me.bnClose.UseVisualStyleBackColor = True
        '
        'bnWebsite
        '
        Me.bnWebsite.AutoSize = True
        Me.bnWebsite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bnWebsite.Location = New System.Drawing.Point(22, 292)
        Me.bnWebsite.Name = "bnWebsite"
        Me.bnWebsite.Size = New System.Drawing.Size(46, 13)
        Me.bnWebsite.TabIndex = 3
        Me.bnWebsite.Text = "&Website"
        '
        'bnHelp
        '
        Me.bnHelp.AutoSize = True
        Me.bnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bnHelp.Location = New System.Drawing.Point(283, 292)
        Me.bnHelp.Name = "bnHelp"
        Me.bnHelp.Size = New System.Drawing.Size(29, 13)
        Me.bnHelp.TabIndex = 4
        Me.bnHelp.Text = "&Help"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(318, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "V0.2"
        '
        'bnDurchsuchen
        '
        Me.bnDurchsuchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnDurchsuchen.Location = New System.Drawing.Point(310, 173)
        Me.bnDurchsuchen.Name = "bnDurchsuchen"
        Me.bnDurchsuchen.Size = New System.Drawing.Size(29, 23)
        Me.bnDurchsuchen.TabIndex = 8
        Me.bnDurchsuchen.Text = "&..."
        Me.bnDurchsuchen.UseVisualStyleBackColor = True
        '
        'cbPfad
        '
        Me.cbPfad.FormattingEnabled = True
        Me.cbPfad.Location = New System.Drawing.Point(12, 175)
        Me.cbPfad.Name = "cbPfad"
        Me.cbPfad.Size = New System.Drawing.Size(292, 21)
        Me.cbPfad.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(68, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Alle Dateien sind dauerhaft gelöscht"
        '
        'fmHaupt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 304)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbPfad)
        Me.Controls.Add(Me.bnDurchsuchen)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.bnHelp)
        Me.Controls.Add(Me.bnWebsite)
        Me.Controls.Add(Me.bnClose)
        Me.Controls.Add(Me.bnLoeschen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fmHaupt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FileDeleter ©2011 ValvaTro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bnLoeschen As System.Windows.Forms.Button
    Friend WithEvents bnClose As System.Windows.Forms.Button
    Friend WithEvents bnWebsite As System.Windows.Forms.Label
    Friend WithEvents bnHelp As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bnDurchsuchen As System.Windows.Forms.Button
    Friend WithEvents cbPfad As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
