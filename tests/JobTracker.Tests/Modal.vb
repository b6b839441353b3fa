Imports System.Reflection
''' <summary>
''' Test helper: runs a program action and answers the modal windows it opens (MsgBox, the print
''' dialog, the print preview, dialogs opened with ShowDialog), as a user at the screen would.
''' </summary>
Friend Class Modal
    ''' <summary>
    ''' The text of every message box answered since the last Run began.
    ''' </summary>
    Public Shared Messages As New List(Of String)

    ''' <summary>
    ''' Runs action. Each modal window that opens meanwhile goes first to answer, when given; when
    ''' answer returns False or is not given, a message box gets Yes or OK, the print dialog gets
    ''' OK for the chosen printer, and the print preview is closed.
    ''' </summary>
    Public Shared Sub Run(ByVal action As Action, Optional ByVal answer As Func(Of Form, Boolean) = Nothing)
        Dim seen As New List(Of Form)
        Dim shown As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        Messages.Clear()
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
                    ' Answered from the next tick on: under Mono a dialog closed before its modal loop
                    ' has begun is shown again by it and stays open.
                    If Not shown.Contains(f) Then
                        shown.Add(f)
                        Continue For
                    End If
                    seen.Add(f)
                    If answer IsNot Nothing AndAlso answer(f) Then Continue For
                    ' The program's own dialogs do their own work; only Windows Forms' are answered.
                    If f.GetType().Assembly IsNot GetType(Form).Assembly Then Continue For
                    If MessageText(f) IsNot Nothing Then Messages.Add(MessageText(f))
                    Dim ok As Button = Buttons(f).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes" OrElse b.Text.Replace("&", "") = "OK")
                    If ok IsNot Nothing Then ok.PerformClick() Else f.Close()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The text of a message box; Nothing for any other window.
    ''' </summary>
    Public Shared Function MessageText(ByVal f As Form) As String
        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(text Is Nothing, Nothing, CStr(text.GetValue(f)))
    End Function

    ''' <summary>
    ''' Every button on a form, however deep.
    ''' </summary>
    Public Shared Function Buttons(ByVal c As Control) As List(Of Button)
        Dim found As New List(Of Button)
        For Each child As Control In c.Controls
            If TypeOf child Is Button Then found.Add(CType(child, Button))
            found.AddRange(Buttons(child))
        Next
        Return found
    End Function
End Class
