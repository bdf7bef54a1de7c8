''' <summary>
''' Modal message with a headline, an icon, two text blocks and up to two buttons:
''' the first gives DialogResult.OK, the second DialogResult.Cancel and is hidden when its caption is "".
''' </summary>
Public Class DialogMeldung

    Public Sub New(ByVal titel As String, ByVal ueberschrift As String, ByVal symbol As System.Drawing.Icon,
                   ByVal text1 As String, ByVal text2 As String, ByVal knopf1 As String, ByVal knopf2 As String)
        InitializeComponent()
        Me.Text = titel
        LabelUeberschrift.Text = ueberschrift
        If symbol IsNot Nothing Then PictureBoxSymbol.Image = symbol.ToBitmap()
        LabelText1.Text = text1
        LabelText2.Text = text2
        ButtonOK.Text = knopf1
        ButtonAbbrechen.Text = knopf2
        ButtonAbbrechen.Visible = knopf2 <> ""
    End Sub

End Class
