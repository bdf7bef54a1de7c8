<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MyInfo))
        Me.Panelinfo = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DorneRioLogoBox = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panelinfo.SuspendLayout()
        CType(Me.DorneRioLogoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panelinfo
        '
        Me.Panelinfo.Controls.Add(Me.Label7)
        Me.Panelinfo.Location = New System.Drawing.Point(3, 341)
        Me.Panelinfo.Name = "Panelinfo"
        Me.Panelinfo.Size = New System.Drawing.Size(448, 83)
        Me.Panelinfo.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(17, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(404, 59)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'DorneRioLogoBox
        '
        Me.DorneRioLogoBox.Image = CType(resources.GetObject("DorneRioLogoBox.Image"), System.Drawing.Image)
        Me.DorneRioLogoBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DorneRioLogoBox.Location = New System.Drawing.Point(3, 3)
        Me.DorneRioLogoBox.Name = "DorneRioLogoBox"
        Me.DorneRioLogoBox.Size = New System.Drawing.Size(448, 131)
        Me.DorneRioLogoBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DorneRioLogoBox.TabIndex = 18
        Me.DorneRioLogoBox.TabStop = False
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.ErrorImage = Nothing
        Me.PictureBoxLogo.Image = My.Resources.demo11
        Me.PictureBoxLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLogo.Location = New System.Drawing.Point(3, 167)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(448, 168)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxLogo.TabIndex = 19
        Me.PictureBoxLogo.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 137)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(448, 27)
        Me.Label1.TabIndex = 20
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "www.beispiel-software.example"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(291, 424)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit1.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseBorderColor = True
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseFont = True
        Me.HyperLinkEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(143, 20)
        Me.HyperLinkEdit1.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 427)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(282, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "-Beispiel- Vertrieb und Service - Max Mustermann"
        '
        'MyInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.HyperLinkEdit1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.DorneRioLogoBox)
        Me.Controls.Add(Me.Panelinfo)
        Me.Name = "MyInfo"
        Me.Size = New System.Drawing.Size(645, 457)
        Me.Panelinfo.ResumeLayout(False)
        CType(Me.DorneRioLogoBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panelinfo As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents DorneRioLogoBox As PictureBox
    Friend WithEvents PictureBoxLogo As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents HyperLinkEdit1 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents Label2 As Label
End Class
