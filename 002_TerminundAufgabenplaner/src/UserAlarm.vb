Imports System.Windows.Forms
Imports System.Resources
Imports DevExpress.XtraScheduler

Public Class UserAlarm
    ''' <summary>
    ''' On load, binds the person list to MDIForm.PersonenBindingSource, then re-checks every node
    ''' whose ID appears in MDIForm.Alarm, the comma-separated list that ButtonSpeichern_Click
    ''' writes.
    ''' </summary>
    Private Sub UserAlarm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TreeList1.DataSource = MDIForm.PersonenBindingSource
        TreeList1.Refresh()
        If MDIForm.Alarm IsNot Nothing Then
            Dim getMsg() As String = Nothing
            ' Each ID is stored with a trailing comma, so the last character is dropped before
            ' splitting, e.g. "3,7," becomes "3,7" and splits into {"3","7"}.
            Dim line As String = MDIForm.Alarm.Substring(0, MDIForm.Alarm.Length - 1)
            getMsg = line.Split(",")

            ' Both branches do the same lookup; CInt throws on a non-numeric entry, and IDs with
            ' no matching node are skipped.
            If getMsg.Length = 1 Then
                Dim eintrag As Integer = CInt(getMsg(0))
                Dim value As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeList1.FindNodeByFieldValue("ID", eintrag)
                If value IsNot Nothing Then value.Checked = True
            Else

                Dim i As Integer
                For i = 0 To getMsg.Length - 1
                    Dim eintrag As Integer = CInt(getMsg(i))
                    Dim value As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeList1.FindNodeByFieldValue("ID", eintrag)
                    If value IsNot Nothing Then value.Checked = True
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Paints each node's background with the color of the scheduler resource whose ID equals the
    ''' node's ID.
    ''' </summary>
    Private Sub TreeList1_NodeCellStyle(sender As Object, e As DevExpress.XtraTreeList.GetCustomNodeCellStyleEventArgs) Handles TreeList1.NodeCellStyle
        Dim nodeNumber As Integer = CInt(e.Node.GetValue("ID"))
        Dim schedRes As Resource
        schedRes = MDIForm.SchedulerDataStorage1.Resources.GetResourceById(nodeNumber)

        Dim Resclr As System.Drawing.Color
        Resclr = ResourceExtension.GetColor(schedRes)

        e.Appearance.BackColor = Resclr
    End Sub

    ''' <summary>
    ''' Rebuilds MDIForm.Alarm from the checked root-level nodes as "ID," pieces, e.g. checked 3 and
    ''' 7 give "3,7,"; with nothing checked it stays Nothing.
    ''' </summary>
    Private Sub ButtonSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSpeichern.Click
        MDIForm.Alarm = Nothing
        For Each Nodeele As DevExpress.XtraTreeList.Nodes.TreeListNode In TreeList1.Nodes
            If Nodeele.Checked Then
                MDIForm.Alarm = MDIForm.Alarm & Nodeele.GetValue("ID") & ","
            End If
        Next
        ' The file path is appData joined directly to the file name, so the folder must exist
        ' before the writer opens the file.
        If Not IO.Directory.Exists(appData) Then IO.Directory.CreateDirectory(appData)
        Dim UserAlarmWriter As New ResourceWriter(appData & "Alarm_" & KalenderTitel & ".res")
        UserAlarmWriter.AddResource("Alarm", MDIForm.Alarm)
        ' Close generates the resource file and releases it; without it nothing is written.
        UserAlarmWriter.Close()

    End Sub
End Class
