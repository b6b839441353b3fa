Option Strict Off
Option Explicit On
Imports Microsoft.Win32
''' <summary>
''' Reads values from the registry.
''' </summary>
Public Class CReg
    Public ReadOnly Property HKeyLocalMachine() As RegistryKey
        Get
            Return Registry.LocalMachine
        End Get
    End Property

    ''' <summary>
    ''' Fills p_value when the key and the value exist; otherwise p_value is left as it is.
    ''' </summary>
    Public Sub ReadValue(ByVal p_hive As RegistryKey, ByVal p_keypath As String, ByVal p_valuename As String, ByRef p_value As Object)
        Dim key As RegistryKey = p_hive.OpenSubKey(p_keypath)
        If key Is Nothing Then Exit Sub
        Dim v As Object = key.GetValue(p_valuename)
        key.Close()
        If Not v Is Nothing Then p_value = v
    End Sub
End Class
