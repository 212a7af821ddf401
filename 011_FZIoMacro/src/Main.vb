''' <summary>
''' Entry point that runs MainForm's message loop on an STA thread until the form closes, then
''' disposes it and returns 0.
''' </summary>
Public Class Main
    ''' <summary>
    ''' メイン コンソール
    ''' </summary>
    ''' <param name="CmdArgs">バッチや呼出し元から渡された引数</param>
    <STAThread()> _
    Public Overloads Shared Function Main(ByVal CmdArgs() As String) As Integer
        Using mainForm As New MainForm()

            Call System.Windows.Forms.Application.Run(mainForm)
            Return 0

        End Using

    End Function

End Class
