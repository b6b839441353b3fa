Option Strict Off
Option Explicit On
Module basDEMO
    ''' <summary>
    ''' True only in the demo edition. This build is the full edition named by g_exe, so it is
    ''' False; the demo limits in the forms apply whenever it is True.
    ''' </summary>
    Public g_demo As Boolean = False
End Module
