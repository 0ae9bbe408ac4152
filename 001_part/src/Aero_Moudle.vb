Namespace Aero
    ''' <summary>
    ''' Desktop window manager declarations (dwmapi.dll, Windows Vista and later).
    ''' </summary>
    Public Module Aero_Moudle
        ''' <summary>
        ''' Sequential layout keeps the four widths in declared order, as the native MARGINS
        ''' expects: left, right, top, bottom, in pixels.
        ''' </summary>
        <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)>
        Public Structure MARGINS
            Public m_Left As Integer
            Public m_Right As Integer
            Public m_Top As Integer
            Public m_Bottom As Integer
        End Structure

        ''' <summary>
        ''' The Integer result is an HRESULT, zero on success; the answer itself comes back through
        ''' pfEnabled.
        ''' </summary>
        <System.Runtime.InteropServices.DllImport("dwmapi.dll")>
        Public Function DwmIsCompositionEnabled(ByRef pfEnabled As Boolean) As Integer
        End Function

        <System.Runtime.InteropServices.DllImport("dwmapi.dll")>
        Public Function DwmExtendFrameIntoClientArea(ByVal hWnd As Integer, ByRef pMarInset As MARGINS) As Integer
        End Function
    End Module
End Namespace
