Imports System.Runtime.InteropServices

Namespace ZaltaNo
    ''' <summary>
    ''' A TextBox ext(ender) class which allows to set watermark/cue text.
    ''' </summary>
    Public NotInheritable Class CueProvider

        ''' <summary>
        ''' Win32 cue banner message. The cue shows only while the box is empty.
        ''' </summary>
        Const EM_SETCUEBANNER As Integer = &H1501

        <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)> _
        Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer,
             ByVal wParam As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal lParam As String) As Integer
        End Function


        Private Sub New()
            'Do not create instance of this class
        End Sub

        'Call this function to set watermark/cue text of your textbox        
        Public Shared Sub SetCue(ByVal textBox As TextBox, ByVal cue As String)
            ' Reading Handle creates the window if needed. wParam 0 hides the cue while the box
            ' has focus.
            SendMessage(textBox.Handle, EM_SETCUEBANNER, 0, cue)
        End Sub

        'Call this function to clear watermark/cue text of your textbox        
        Public Shared Sub ClearCue(ByVal textBox As TextBox)
            ' An empty cue removes the hint.
            SendMessage(textBox.Handle, EM_SETCUEBANNER, 0, String.Empty)
        End Sub
    End Class
End Namespace
