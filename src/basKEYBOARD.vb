Option Strict Off
Option Explicit On
Module basKEYBOARD
    ''' <summary>
    ''' Key filter: while the main window is active, F2, F3, F4 and F5 ask it, through
    ''' g_activateform, to open contacts, quotes, the time clock and invoices. Other windows
    ''' keep these keys for their own commands. The key goes on.
    ''' </summary>
    Private Class KeyboardFilter
        Implements IMessageFilter
        Private Const WM_KEYDOWN As Integer = &H100

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg = WM_KEYDOWN AndAlso TypeOf Form.ActiveForm Is frmMAIN Then
                Select Case CType(m.WParam.ToInt32, Keys)
                    Case Keys.F2 : g_activateform = "CONTACT"
                    Case Keys.F3 : g_activateform = "QUOTE"
                    Case Keys.F4 : g_activateform = "TIMECLOCK"
                    Case Keys.F5 : g_activateform = "INVOICE"
                End Select
            End If
            Return False
        End Function
    End Class

    Private m_filter As KeyboardFilter

    Sub HookKeyboard()
        If m_filter Is Nothing Then
            m_filter = New KeyboardFilter
            Application.AddMessageFilter(m_filter)
        End If
    End Sub

    Sub UnhookKeyboard()
        If Not m_filter Is Nothing Then
            Application.RemoveMessageFilter(m_filter)
            m_filter = Nothing
        End If
    End Sub
End Module
