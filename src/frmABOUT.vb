' Shows an about box that closes from its OK button or the Escape key, and whose link label opens
' a web page in a browser whose path is read from the registry.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Public Class frmABOUT
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Close()
	End Sub
	
	Private Sub frmABOUT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	Private Sub frmABOUT_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		
	End Sub

    Private Sub lblcapATKWEB_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblcapATKWEB.LinkClicked
        Dim KEY_PATH As String
        Dim Reg As New CReg
        Dim browserpath As Object

        ' Starting empty lets the check below detect a failed first lookup, which triggers a
        ' second App Paths entry; if both stay empty, nothing is launched.
        browserpath = ""
        KEY_PATH = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE"
        Reg.ReadValue(Reg.HKeyLocalMachine, KEY_PATH, "", browserpath)

        If browserpath = "" Then
            KEY_PATH = "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\NETSCP.EXE"
            Reg.ReadValue(Reg.HKeyLocalMachine, KEY_PATH, "", browserpath)
        End If
        If browserpath <> "" Then
            ' Quotes keep a browser path with spaces as one program name, with the address passed
            ' as its argument.
            Shell(""""c & browserpath & """"c & " http://www.samplesoftware.example", AppWinStyle.NormalFocus)
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim ky As System.Windows.Forms.Keys
        ' Escape closes the form and returns True so the key goes no further; other keys go to the
        ' base handling.
        ky = msg.WParam.ToInt32
        If (ky = Keys.Escape) Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


End Class
