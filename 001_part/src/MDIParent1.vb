Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.WindowsAPICodePack
Imports System.Math
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.WindowsAPICodePack.Taskbar
Public Class MDIParent1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Field order must stay Left, Right, Top, Bottom, because DwmExtendFrameIntoClientArea
    ''' receives the structure by reference and reads its four integers in that sequence.
    ''' </summary>
    Public Structure Margins

        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
        Public Bottom As Integer

    End Structure
    <DllImport("user32.dll")> _
    Private Shared Function FlashWindow(ByVal hwnd As IntPtr, ByVal bInvert As Boolean) As Boolean
    End Function
    <DllImport("dwmapi.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function DwmIsCompositionEnabled(ByRef pfEnabled As Boolean) As Integer
    End Function
    <DllImport("dwmapi.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMargin As Margins) As Integer
    End Function
    Dim pMargins As Margins
    ''' <summary>
    ''' Hashes the ASCII bytes of strSource with MD5 and returns lowercase hex. Code 16 takes only
    ''' bytes 4 through 11, giving 16 characters. Code 32 or any other value yields all 16 bytes as
    ''' 32 characters.
    ''' </summary>
    Public Shared Function MD5(ByVal strSource As String, ByVal Code As Short) As String
        Dim strResult As String
        Dim i As Integer
        Dim ASCIIEncoder As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        Dim md As System.Security.Cryptography.HashAlgorithm = System.Security.Cryptography.CryptoConfig.CreateFromName("MD5")
        Dim Buffer() As Byte = md.ComputeHash(ASCIIEncoder.GetBytes(strSource))

        Select Case Code
            Case 16
                For i = 4 To 11
                    strResult &= Buffer(i).ToString("x2")
                Next
            Case 32
                For i = 0 To 15
                    strResult &= Buffer(i).ToString("x2")
                Next
            Case Else
                For i = 0 To Buffer.Length - 1
                    strResult &= Buffer(i).ToString("x2")
                Next
        End Select
        Return strResult
    End Function
    Private m_ChildFormNumber As Integer
    ''' <summary>
    ''' Returns the Base64 text of the SHA-512 hash of the UTF-8 bytes. A 64-byte hash always
    ''' encodes to 88 characters. The registration check compares this value with the stored
    ''' setting.
    ''' </summary>
    Public Function mySHA(ByVal SourceStr As String) As String
        Dim shaM As New SHA512Managed
        Dim SourceBytes() As Byte = Encoding.UTF8.GetBytes(SourceStr)
        Dim ResultBytes() As Byte = shaM.ComputeHash(SourceBytes)
        shaM.Clear()
        Dim Result As String = Convert.ToBase64String(ResultBytes)
        Return Result
    End Function
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Dim tmp
    ''' <summary>
    ''' Registration flag, recomputed from the drive serial by both the Load handler and
    ''' Timer1_Tick.
    ''' </summary>
    Dim reg As Boolean
    ''' <summary>
    ''' Passes a 256-character buffer to the API, which writes the value followed by a NUL. Keeping
    ''' the text before the first Chr(0) trims the padding. For example, "abc" plus NUL gives InStr
    ''' 4 and the result "abc".
    ''' </summary>
    Public Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String
        Dim tmp As String
        tmp = LSet(tmp, 256)
        GetPrivateProfileString(Section, AppName, lpDefault, tmp, Len(tmp), FileName)
        GetINI = Strings.Left(tmp, InStr(tmp, Chr(0)) - 1)
    End Function
    ''' <summary>
    ''' The third argument is the value actually written under the key, despite its name.
    ''' </summary>
    Public Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As Long
        WriteINI = WritePrivateProfileString(Section, AppName, lpDefault, FileName)
    End Function
    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CompositionEnabled As Boolean = False
        ' DWM composition exists only from major version 6 onward, so the query is made only
        ' there.
        If Environment.OSVersion.Version.Major >= 6 Then

            DwmIsCompositionEnabled(CompositionEnabled)

            If Not CompositionEnabled Then MessageBox.Show("您的系统未开启Aero。为取得最佳效果，请开启Aero!")
        Else
            MessageBox.Show("您的系统是Windows Vista以下版本，为取得最佳效果，请使用Windows 7.")
        End If
        reg = False
        ' The machine code is the C: volume serial number. Its SHA-512 text must equal the stored
        ' setting a for the copy to count as registered.
        Dim sn, txt
        txt = CStr(ShowDriveInfo)
        sn = mySHA(txt)
        If sn = My.Settings.a Then
            reg = True
        End If
        ' The date 1908-08-08 acts as the "never started" marker. The first run replaces it with
        ' today, and that becomes the start of the trial.
        If My.Settings.dt = #8/8/1908# Then
            My.Settings.dt = Today
        End If
        ' DDD is the number of days between today and the start date, taken as absolute. For
        ' example, a start 10 days ago gives DDD 10 and 20 remaining days.
        Dim DDD = DateDiff(DateInterval.Day, Today, My.Settings.dt)
        DDD = Math.Abs(DDD)
        If reg = False And 30 - DDD > 0 Then
            MsgBox("您可以使用本软件" + CStr(30 - DDD) + "天")
            NotifyIcon1.ShowBalloonTip(20)

        ElseIf reg = False And 30 - DDD <= 0 Then
        End If
        If reg = True Then
            ToolStripButton7.Visible = False
        End If
        mccd.Text = "机器码：" + txt
        PictureBox1.Focus()


    End Sub
    ''' <summary>
    ''' 直接计算表达式
    ''' </summary>
    ''' <param name="expression">数学表达式</param>
    ''' <returns>表达式的结果；表达式不能编译时为第一条编译错误</returns>
    Public Function Calculate(ByVal expression As String)
        ' Wraps the expression in generated VB source, class clsF with function funCal returning
        ' it, and compiles it. The result comes back through reflection. For example, "1+2*3"
        ' becomes "return 1+2*3" and yields 7.
        Dim m_Value As Object
        Dim myAssembly As System.Reflection.Assembly
        Const clsName As String = "clsF"
        Const funName As String = "funCal"
        Dim sb As New System.Text.StringBuilder
        sb.Append("public   class   " & clsName & vbCrLf)
        sb.Append("         public  function " & funName & "() as object" & vbCrLf)
        sb.Append("                 return   " & expression & vbCrLf)
        sb.Append("         end function" & vbCrLf)
        sb.Append("end class")
        Dim vbp As New Microsoft.VisualBasic.VBCodeProvider
        Dim cp As New System.CodeDom.Compiler.CompilerParameters
        cp.GenerateExecutable = False
        ' With GenerateInMemory False, the compiled assembly is written to a file rather than kept
        ' only in memory.
        cp.GenerateInMemory = False '不要生成到内存
        Dim cr As System.CodeDom.Compiler.CompilerResults
        cr = vbp.CompileAssemblyFromSource(cp, sb.ToString)
        ' On a compile failure, the caller gets the first error message as the result instead of a
        ' value.
        If cr.Errors.HasErrors Then Return cr.Errors(0).ErrorText
        myAssembly = cr.CompiledAssembly
        Dim obj As Object = myAssembly.CreateInstance(clsName)
        Dim tp As Type = obj.GetType
        Dim mif As System.Reflection.MethodInfo = tp.GetMethod(funName)
        m_Value = mif.Invoke(obj, Nothing)

        GC.Collect()
        Return m_Value
    End Function
    Private Sub cacstright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cacstright.Click
        ' Appends " = " and the result to the typed text. For example, "2*3" becomes "2*3 = 6".
        ' Selecting all afterwards lets the next typed expression replace the whole line.
        cacbox.Text += " = " + CStr(Calculate(cacbox.Text))
        cacbox.Focus()
        cacbox.SelectAll()
    End Sub
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' orz and PictureBox1 are toggled together so that one hides as the other shows. The
        ' button caption flips between its two texts to match.
        orz.Visible = Not (orz.Visible)
        PictureBox1.Visible = Not (PictureBox1.Visible)
        If ToolStripButton7.Text = "注册" Then
            ToolStripButton7.Text = "关闭"
        Else : ToolStripButton7.Text = "注册"
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sn, txt
        txt = CStr(ShowDriveInfo)
        sn = mySHA(txt)
        ' A matching code is saved to settings, so later Load and Timer1 checks find the copy
        ' registered.
        If asd.Text = sn Then
            My.Settings.a = sn
            MsgBox("成功")
        ElseIf asd.Text = "lifeissimplewinsevenismyidea" Then
            asd.Text = sn
        Else
            MsgBox("注册码错误。请重试。")

        End If
    End Sub
    ''' <summary>
    ''' Uses the Scripting.FileSystemObject COM object, late-bound, to reach drive C:. It returns
    ''' that volume's serial number, which serves as the machine code everywhere in this class.
    ''' </summary>
    Public Function ShowDriveInfo() As Integer
        Dim fso
        Dim d
        fso = CreateObject("Scripting.FileSystemObject")
        With fso
            d = .GetDrive(.GetDriveName(.GetAbsolutePathName("c:\")))
        End With
        With d
            Dim dType
            ' dType maps the numeric drive type to a label. It does not affect the returned
            ' serial.
            Select Case .DriveType
                Case 0
                    dType = "Unknown"

                Case 1
                    dType = "Removable"

                Case 2
                    dType = "Fixed"

                Case 3
                    dType = "Network"

                Case 4
                    dType = "CD-ROM"

                Case 5
                    dType = "RAM Disk"
            End Select
        End With
        Dim x As Integer
        x = d.SerialNumber
        Return x
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form2.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form3.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form4.Show()
    End Sub
    Dim taskbarJumpList As JumpList = JumpList.CreateJumpList()
    ''' <summary>
    ''' Repeats the registration and trial-day calculation from Load. The remaining days then appear
    ''' as taskbar progress, but only where the taskbar API is supported.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not TaskbarManager.IsPlatformSupported Then
        Else
            reg = False
            Dim sn, txt
            txt = CStr(ShowDriveInfo)
            sn = mySHA(txt)
            If sn = My.Settings.a Then
                reg = True
            End If

            If My.Settings.dt = #8/8/1908# Then
                My.Settings.dt = Today
            End If
            Dim DDD = DateDiff(DateInterval.Day, Today, My.Settings.dt)
            DDD = Math.Abs(DDD)

            ' The trial branch shows the remaining days out of 30. Fewer than 5 days sets Paused
            ' and 5 to 9 days sets Error; otherwise the state stays Normal. For example, 7 days
            ' left gives Error with progress 7/30.
            If reg = False And 30 - DDD > 0 Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Normal)
                If 30 - DDD < 5 Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Paused)
                ElseIf 30 - DDD < 10 Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Error)
                End If
                TaskbarManager.Instance.SetProgressValue(30 - DDD, 30)
                ' The timer stops itself only after showing trial progress. Registered or expired
                ' copies leave it running.
                Timer1.Enabled = False
            End If
        End If
    End Sub

    Private Sub MDIParent1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Each repaint re-enables Timer1, so the taskbar progress is refreshed after the form is
        ' drawn.
        Timer1.Enabled = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        LoanCalculatorForm.Show()
    End Sub
End Class
