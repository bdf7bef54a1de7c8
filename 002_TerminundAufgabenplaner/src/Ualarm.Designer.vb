<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ualarm
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.LabelTeilnehmer = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelTeilnehmer
        '
        Me.LabelTeilnehmer.BackColor = System.Drawing.SystemColors.Info
        Me.LabelTeilnehmer.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTeilnehmer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTeilnehmer.Location = New System.Drawing.Point(0, 0)
        Me.LabelTeilnehmer.Name = "LabelTeilnehmer"
        Me.LabelTeilnehmer.Size = New System.Drawing.Size(141, 19)
        Me.LabelTeilnehmer.TabIndex = 0
        Me.LabelTeilnehmer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ualarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.LabelTeilnehmer)
        Me.Name = "ualarm"
        Me.Size = New System.Drawing.Size(141, 22)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelTeilnehmer As System.Windows.Forms.Label
End Class
