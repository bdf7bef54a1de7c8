Namespace Kalender.Drucken
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class MyDrucken
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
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
            Me.PanelOben = New System.Windows.Forms.Panel()
            Me.ButtonDrucken = New System.Windows.Forms.Button()
            Me.LabelZeitraum = New System.Windows.Forms.Label()
            Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
            Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
            Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
            Me.PanelOben.SuspendLayout()
            Me.SuspendLayout()
            '
            'PanelOben
            '
            Me.PanelOben.Controls.Add(Me.LabelZeitraum)
            Me.PanelOben.Controls.Add(Me.ButtonDrucken)
            Me.PanelOben.Dock = System.Windows.Forms.DockStyle.Top
            Me.PanelOben.Location = New System.Drawing.Point(0, 0)
            Me.PanelOben.Name = "PanelOben"
            Me.PanelOben.Size = New System.Drawing.Size(800, 44)
            Me.PanelOben.TabIndex = 0
            '
            'ButtonDrucken
            '
            Me.ButtonDrucken.Location = New System.Drawing.Point(8, 8)
            Me.ButtonDrucken.Name = "ButtonDrucken"
            Me.ButtonDrucken.Size = New System.Drawing.Size(100, 28)
            Me.ButtonDrucken.TabIndex = 0
            Me.ButtonDrucken.Text = "Drucken ..."
            Me.ButtonDrucken.UseVisualStyleBackColor = True
            '
            'LabelZeitraum
            '
            Me.LabelZeitraum.AutoSize = True
            Me.LabelZeitraum.Location = New System.Drawing.Point(120, 15)
            Me.LabelZeitraum.Name = "LabelZeitraum"
            Me.LabelZeitraum.Size = New System.Drawing.Size(0, 13)
            Me.LabelZeitraum.TabIndex = 1
            '
            'PrintPreviewControl1
            '
            Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 44)
            Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
            Me.PrintPreviewControl1.Size = New System.Drawing.Size(800, 556)
            Me.PrintPreviewControl1.TabIndex = 1
            '
            'PrintDialog1
            '
            Me.PrintDialog1.UseEXDialog = True
            '
            'MyDrucken
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.PrintPreviewControl1)
            Me.Controls.Add(Me.PanelOben)
            Me.Name = "MyDrucken"
            Me.Size = New System.Drawing.Size(800, 600)
            Me.PanelOben.ResumeLayout(False)
            Me.PanelOben.PerformLayout()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents PanelOben As System.Windows.Forms.Panel
        Friend WithEvents ButtonDrucken As System.Windows.Forms.Button
        Friend WithEvents LabelZeitraum As System.Windows.Forms.Label
        Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
        Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
        Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    End Class
End Namespace
