' Dialog that renames one row of the GROUPS table. The user types a new name, and the change
' button loads the row whose GROUP_ID matches the label, sets its GROUPNAME, writes it back and
' closes. Escape or the close button leaves without saving.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Friend Class frmRENAMEGROUP
    Inherits System.Windows.Forms.Form

    Private Sub cmdCHANGE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCHANGE.Click
        Dim SQLSTR As String
        Dim DRSELECTED As DataRow
        Dim DASELECTEDGROUP As OleDbDataAdapter
        Dim DTSELECTEDGROUP As DataTable
        Dim DBCB As OleDbCommandBuilder

        DASELECTEDGROUP = New OleDbDataAdapter("", "")
        DTSELECTEDGROUP = New DataTable
        ' Names that are blank or only spaces are rejected before any database work, and the
        ' dialog stays open.
        If Trim(txtNEWGROUPNAME.Text) = "" Then
            MsgBox("You must type in a group name.", , "")
            Exit Sub
        End If
        ' The row is chosen by the GROUP_ID text held in lblGROUP_ID.
        SQLSTR = "SELECT * FROM GROUPS WHERE GROUP_ID=" & lblGROUP_ID.Text
        DTSELECTEDGROUP.Clear()
        DASELECTEDGROUP.SelectCommand.Connection.ConnectionString = g_database_name
        DASELECTEDGROUP.SelectCommand.CommandText = SQLSTR
        DASELECTEDGROUP.Fill(DTSELECTEDGROUP)
        If DTSELECTEDGROUP.Rows.Count > 0 Then
            DRSELECTED = DTSELECTEDGROUP.Rows(0)
            DRSELECTED.Item("GROUPNAME") = txtNEWGROUPNAME.Text
            ' The command builder derives the UPDATE from the SELECT. If no row matched, nothing
            ' is written, but the form still closes.
            DBCB = New OleDbCommandBuilder(DASELECTEDGROUP)
            DASELECTEDGROUP.Update(DTSELECTEDGROUP)
        End If
        Me.Close()
    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

    Private Sub frmRENAMEGROUP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Escape closes the dialog from any control.
        If msg.WParam.ToInt32() = Keys.Escape Then
            Me.Close()
            Return True
        End If

        ' All other keys get the form's normal handling.
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
End Class
