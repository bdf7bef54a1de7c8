' Fills the Feiertage table from the database when the form opens, and writes edits back and
' closes when the save item is clicked.
Imports System.Data.OleDb
Public Class frmFeiertage
    Private Sub Feiertage_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The connection string must be set before Fill, which connects with it.
        Me.FeiertageTableAdapter1.Connection.ConnectionString = Provider & DatenbankPfad
        Me.FeiertageTableAdapter1.Fill(Me.TerminplanerDataSet1.Feiertage)
    End Sub

    Private Sub BarSpeichern_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSpeichern.ItemClick
        Me.FeiertageTableAdapter1.Update(Me.TerminplanerDataSet1.Feiertage)
        Me.Close()
    End Sub
End Class
