Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mode 1 shows the maintenance log window. Mode 2 records message id (a dtMessages row) in
    ''' [Maintenance Log]: MessageType 18 as a tool entry (Type 2), 19 as a dispenser entry
    ''' (Type 1). Mode 2 IDs queue in MaintLogMessage while a write is in progress, and the running
    ''' call writes them all, as LstEmail and MailInProgress do for e-mail.
    ''' </summary>
    Private Sub maintlog(ByVal mode As Integer, ByVal id As Long)
        Dim dtMaint As New DataTable
        If mode = 1 Then
            Try
                daMaint.Fill(dtMaint)
                Dim frmMaint As New MaintenanceLog
                frmMaint.Entries = New DataView(dtMaint, "", "ID DESC", DataViewRowState.CurrentRows)
                frmMaint.ShowDialog()
                frmMaint.Dispose()
            Catch ex As Exception
                MsgBox(getUIString("Error opening maintenance log."), MsgBoxStyle.Critical, "")
            End Try
            Exit Sub
        End If

        MaintLogMessage.Items.Add(id)
        If MaintLogInProgress = True Then Exit Sub
        MaintLogInProgress = True
        Try
            daMaint.Fill(dtMaint)
            dtMaint.PrimaryKey = New DataColumn() {dtMaint.Columns("ID")}
            Dim maxMaintID As Long = 0
            If dtMaint.Rows.Count > 0 Then maxMaintID = dtMaint.Compute("Max(ID)", "")
            Do While MaintLogMessage.Items.Count > 0
                Dim drMsg As DataRow = dtMessages.Rows.Find(MaintLogMessage.Items(0))
                MaintLogMessage.Items.RemoveAt(0)
                If Not drMsg Is Nothing Then
                    Dim drMaint As DataRow = dtMaint.NewRow
                    maxMaintID = maxMaintID + 1
                    drMaint("ID") = maxMaintID
                    drMaint("Date") = ParseDate(drMsg("Date"))
                    drMaint("Time") = drMsg("Time")
                    If drMsg("MessageType") = 18 Then
                        drMaint("Type") = 2
                        drMaint("Serial Number") = drMsg("Tool Serial Number")
                        drMaint("Cycle Count") = Val(drMsg("Tool Cycle Count"))
                    Else
                        drMaint("Type") = 1
                        drMaint("Serial Number") = drMsg("Serial Number")
                        drMaint("Cycle Count") = Val(drMsg("Cycle Count"))
                    End If
                    drMaint("Location") = drMsg("Location")
                    drMaint("Message") = drMsg("Message")
                    dtMaint.Rows.Add(drMaint)
                End If
            Loop
            daMaint.Update(dtMaint)
            dtMaint.AcceptChanges()
        Catch ex As Exception

        Finally
            MaintLogInProgress = False
        End Try
    End Sub

End Class
