''' <summary>
''' Test base: each test gets a folder of its own holding its database file and its JTCONFIG.INI,
''' pointed at as MAIN points at them, and the full edition's settings.
''' </summary>
Public MustInherit Class JobTest
    Implements IDisposable

    Protected ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())

    Public Sub New()
        IO.Directory.CreateDirectory(dir)
        basMAIN.g_inifile = dir & "\JTCONFIG.INI"
        basMAIN.g_access_mdb = dir & "\JTDATA.MDB"
        basMAIN.g_database_name = basMAIN.g_access_cnx & basMAIN.g_access_mdb
        basDEMO.g_demo = False
        basMAIN.g_my_areacode = ""
        basMAIN.g_formatcontactfields = "N"
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        IO.Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Reads rows through the program's own OleDb classes, reached by name since System.Data
    ''' holds the same names.
    ''' </summary>
    Protected Shared Function Rows(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Dim da As Object = Activator.CreateInstance(GetType(basMAIN).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), sql, basMAIN.g_database_name)
        da.Fill(dt)
        Return dt
    End Function
End Class
