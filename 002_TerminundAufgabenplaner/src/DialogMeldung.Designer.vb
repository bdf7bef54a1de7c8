<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogMeldung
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
        Me.PictureBoxSymbol = New System.Windows.Forms.PictureBox()
        Me.LabelUeberschrift = New System.Windows.Forms.Label()
        Me.LabelText1 = New System.Windows.Forms.Label()
        Me.LabelText2 = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        CType(Me.PictureBoxSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxSymbol
        '
        Me.PictureBoxSymbol.Location = New System.Drawing.Point(16, 16)
        Me.PictureBoxSymbol.Name = "PictureBoxSymbol"
        Me.PictureBoxSymbol.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxSymbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxSymbol.TabIndex = 0
        Me.PictureBoxSymbol.TabStop = False
        '
        'LabelUeberschrift
        '
        Me.LabelUeberschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUeberschrift.Location = New System.Drawing.Point(64, 12)
        Me.LabelUeberschrift.Name = "LabelUeberschrift"
        Me.LabelUeberschrift.Size = New System.Drawing.Size(440, 90)
        Me.LabelUeberschrift.TabIndex = 1
        '
        'LabelText1
        '
        Me.LabelText1.Location = New System.Drawing.Point(64, 108)
        Me.LabelText1.Name = "LabelText1"
        Me.LabelText1.Size = New System.Drawing.Size(440, 70)
        Me.LabelText1.TabIndex = 2
        '
        'LabelText2
        '
        Me.LabelText2.Location = New System.Drawing.Point(64, 184)
        Me.LabelText2.Name = "LabelText2"
        Me.LabelText2.Size = New System.Drawing.Size(440, 60)
        Me.LabelText2.TabIndex = 3
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(316, 256)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(90, 26)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(414, 256)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(90, 26)
        Me.ButtonAbbrechen.TabIndex = 5
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'DialogMeldung
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(520, 294)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelText2)
        Me.Controls.Add(Me.LabelText1)
        Me.Controls.Add(Me.LabelUeberschrift)
        Me.Controls.Add(Me.PictureBoxSymbol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogMeldung"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.PictureBoxSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxSymbol As System.Windows.Forms.PictureBox
    Friend WithEvents LabelUeberschrift As System.Windows.Forms.Label
    Friend WithEvents LabelText1 As System.Windows.Forms.Label
    Friend WithEvents LabelText2 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
End Class
