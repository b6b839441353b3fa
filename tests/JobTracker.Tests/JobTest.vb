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
        basMAIN.g_autopopup_timeclock = "N"
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        IO.Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' One of the program's own OleDb classes, reached by name since System.Data holds the same
    ''' names.
    ''' </summary>
    Protected Shared Function Jet(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(basMAIN).Assembly.GetType("System.Data.OleDb." & name), args)
    End Function

    ''' <summary>
    ''' Reads rows through the program's own OleDb classes.
    ''' </summary>
    Protected Shared Function Rows(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Jet("OleDbDataAdapter", sql, basMAIN.g_database_name).Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Types text into a box and leaves it for the next one, as a user tabbing through does, so
    ''' its Leave and LostFocus handlers run.
    ''' </summary>
    Protected Shared Sub TypeAndLeave(ByVal box As TextBox, ByVal text As String, ByVal nextbox As Control)
        box.Focus()
        Application.DoEvents()
        box.Text = text
        nextbox.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs a print action (its modal windows answered by Modal.Run) and returns the text of the
    ''' PDF that the cups-pdf printer leaves in $HOME/PDF; "" when none comes.
    ''' </summary>
    Protected Shared Function PrintedText(ByVal action As Action, Optional ByVal answer As Func(Of Form, Boolean) = Nothing) As String
        Dim pdfdir As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim before As New List(Of String)
        If IO.Directory.Exists(pdfdir) Then before.AddRange(IO.Directory.GetFiles(pdfdir, "*.pdf"))
        Modal.Run(action, answer)
        Dim found As String = Nothing
        For i As Integer = 1 To 150
            If IO.Directory.Exists(pdfdir) Then found = IO.Directory.GetFiles(pdfdir, "*.pdf").FirstOrDefault(Function(f) Not before.Contains(f))
            If found IsNot Nothing Then Exit For
            Threading.Thread.Sleep(200)
        Next
        If found Is Nothing Then Return ""
        ' cups-pdf writes the file in place: wait until it stops growing.
        Dim size As Long = -1
        While size <> New IO.FileInfo(found).Length
            size = New IO.FileInfo(found).Length
            Threading.Thread.Sleep(500)
        End While
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & found & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

    ''' <summary>
    ''' Presses keys on the X display, as the user at the keyboard does. The open window takes them
    ''' from its own message loop once the caller returns to it, as a typed key goes through
    ''' ProcessCmdKey only there.
    ''' </summary>
    Protected Shared Sub PressKeys(ByVal w As Form, ByVal keys As String, ByVal thereafter As Action)
        Process.Start("xdotool", "key --window " & w.Handle.ToInt64 & " " & keys).WaitForExit()
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               thereafter()
                           End Sub
        t.Start()
    End Sub
End Class
