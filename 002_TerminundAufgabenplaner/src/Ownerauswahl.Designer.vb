<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ownerauswahl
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
        Me.Ownerlist = New System.Windows.Forms.ListBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.abbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Ownerlist
        '
        Me.Ownerlist.DisplayMember = "Person"
        Me.Ownerlist.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ownerlist.FormattingEnabled = True
        Me.Ownerlist.Location = New System.Drawing.Point(0, 0)
        Me.Ownerlist.Name = "Ownerlist"
        Me.Ownerlist.Size = New System.Drawing.Size(284, 329)
        Me.Ownerlist.TabIndex = 0
        Me.Ownerlist.ValueMember = "Person"
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(184, 340)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 30)
        Me.OK.TabIndex = 1
        Me.OK.Text = "Übernehmen"
        Me.OK.UseVisualStyleBackColor = True
        '
        'abbrechen
        '
        Me.abbrechen.Location = New System.Drawing.Point(12, 340)
        Me.abbrechen.Name = "abbrechen"
        Me.abbrechen.Size = New System.Drawing.Size(94, 30)
        Me.abbrechen.TabIndex = 2
        Me.abbrechen.Text = "abbrechen"
        Me.abbrechen.UseVisualStyleBackColor = True
        '
        'Ownerauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 379)
        Me.ControlBox = False
        Me.Controls.Add(Me.abbrechen)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Ownerlist)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Ownerauswahl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Teilnehmerauswahl"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ownerlist As System.Windows.Forms.ListBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents abbrechen As System.Windows.Forms.Button
End Class
