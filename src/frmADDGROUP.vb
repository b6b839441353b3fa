Option Strict Off
Option Explicit On
Imports System.Data.OleDb
''' <summary>
''' Inserts one row into GROUPS with the typed name and a GROUPTYPE of "P", then closes; Close or
''' Escape closes without saving.
''' </summary>
Friend Class frmADDGROUP
    Inherits System.Windows.Forms.Form

    Private Sub cmdADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdADD.Click
        Dim DAGROUP As New OleDbDataAdapter("", "")
        Dim DTGROUP As New DataTable
        Dim DRNEW As DataRow
        Dim DBCB As OleDbCommandBuilder

        ' A blank or whitespace-only name keeps the dialog open and writes nothing.
        If Trim(txtGROUPNAME.Text) = "" Then
            MsgBox("You must type in a group name.", , "")
            Exit Sub
        End If
        ' An empty selection gives the table its columns; the new row takes the next GROUP_ID.
        DTGROUP.Clear()
        DAGROUP.SelectCommand.Connection.ConnectionString = g_database_name
        DAGROUP.SelectCommand.CommandText = "SELECT * FROM GROUPS WHERE GROUP_ID=-1"
        DAGROUP.Fill(DTGROUP)
        DRNEW = DTGROUP.NewRow
        DRNEW.Item("GROUPNAME") = txtGROUPNAME.Text
        DRNEW.Item("GROUPTYPE") = "P"
        DTGROUP.Rows.Add(DRNEW)
        ' The builder must be attached before Update so that it can build the INSERT from the
        ' GROUPS select; without it Update has no insert command for the new row.
        DBCB = New OleDbCommandBuilder(DAGROUP)
        DAGROUP.Update(DTGROUP)
        Me.Close()
    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Escape closes the dialog from any control.
        If msg.WParam.ToInt32() = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
