Imports Microsoft.Win32
''' <summary>
''' The About dialog's web link: it opens the browser registered under App Paths, through CReg.
''' </summary>
Public Class AboutTests
    Inherits JobTest

    ''' <summary>
    ''' Registry key under HKLM whose default value names the browser the link starts; the test
    ''' deletes it before the first click and again in the Finally below, leaving no browser
    ''' registered afterwards.
    ''' </summary>
    Private Const KEY_PATH As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE"

    Private Shared Sub ClickLink(ByVal about As frmABOUT)
        Dim link As LinkLabel = about.lblcapATKWEB
        ' OnLinkClicked is protected, so it is invoked through reflection with the label's first
        ' link, raising LinkClicked as a mouse click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub WebLinkStartsTheRegisteredBrowserAndNothingWithoutOne()
        Dim browser As String = dir & "/browser.sh"
        Dim opened As String = dir & "/opened.txt"
        ' A shell script serves as the browser: it writes its first argument, the URL, into
        ' opened.txt, so the file exists only if something started it.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" > " & opened & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Using about As New frmABOUT
            about.Show()
            Registry.LocalMachine.DeleteSubKeyTree(KEY_PATH, False)
            ClickLink(about)
            ' With no key registered nothing may start; the one-second wait gives a wrongly
            ' started script time to write the file.
            Threading.Thread.Sleep(1000)
            Assert.False(IO.File.Exists(opened))

            Registry.LocalMachine.CreateSubKey(KEY_PATH).SetValue("", browser)
            Try
                ClickLink(about)
                ' Polls for up to five seconds (50 tries, 100 ms apart) for the started script to
                ' write the file.
                For i As Integer = 1 To 50
                    If IO.File.Exists(opened) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
            Finally
                Registry.LocalMachine.DeleteSubKeyTree(KEY_PATH, False)
            End Try
            Assert.StartsWith("http://", IO.File.ReadAllText(opened))
        End Using
    End Sub
End Class
