Imports System.Data.SqlClient
Public Class frmRecurring
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first; every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

    End Sub

    Private Sub frmRecurring_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
