' Drives a serial display from a Windows form, sending text and control bytes through one
' SerialPort that is opened and closed for each message. Loading the form fills the port list and
' restores the saved port, and choosing a port saves it. Each button builds a byte string and
' passes it to SendVfd, while MsgCount tracks which sample sale line is shown next.
Imports System.Text

Partial Public Class frmSampleVFD2002E
    Private MsgCount As Integer = 0

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim found As Boolean = False
        ' The saved name is trimmed and upper-cased, but each system port name is compared
        ' exactly, so it must match that case. An empty setting never matches.
        Dim iniComPort As String = My.Settings.iniComPort.Trim().ToUpper()

        For Each s As String In My.Computer.Ports.SerialPortNames
            ComboBox1.Items.Add(s)

            If iniComPort.Length > 0 AndAlso s = iniComPort Then
                found = True
            End If
        Next

        ' フラグオンならiniのCOMポートを選択、なければ先頭選択
        If found = True Then
            SerialPort1.PortName = iniComPort
            ComboBox1.Text = iniComPort
        Else
            ' With no ports listed, nothing is selected and PortName keeps its default.
            If ComboBox1.Items.Count > 0 Then
                ComboBox1.SelectedIndex = 0
            End If
        End If

        ' 日本語対応
        SerialPort1.Encoding = Encoding.GetEncoding(932)

    End Sub

    Private Sub SendVfd(ByVal mesTxtUpper As String, ByVal mesTxtLower As String)
        ' The upper text is fixed at 20 characters, so the lower text always follows at the same
        ' offset.
        SendVfd(Chr(11) + radj(mesTxtUpper) + Chr(11) + vbLf + mesTxtLower)
    End Sub

    Public Function radj(ByVal mesTxt As String) As String
        ' For example, "ABC" becomes "ABC" plus 17 spaces, and text longer than 20 keeps only its
        ' first 20 characters.
        Return mesTxt.PadRight(20).Substring(0, 20)
    End Function

    ' VFD2002E送信
    Private Sub SendVfd(ByVal mesTxt As String)
        ' If Open or Write fails, a message is shown, and the port is still closed afterwards.
        Try
            'OPEN
            SerialPort1.Open()

            ' send
            SerialPort1.Write(mesTxt)

        Catch ex As Exception
            MsgBox("シリアル通信エラー", MsgBoxStyle.Critical)

        End Try

        ' wait
        While SerialPort1.IsOpen AndAlso SerialPort1.BytesToWrite > 0
        End While

        'CLOSE
        SerialPort1.Close()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' PortName can only change while the port is closed, which SendVfd ensures after each
        ' send.
        Try
            ' ポート設定
            SerialPort1.PortName = ComboBox1.Text

            ' シリアルポート設定を保存
            My.Settings.iniComPort = ComboBox1.Text
            My.Settings.Save()

        Catch ex As Exception
            MsgBox("シリアルポート設定エラー", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub btnHardwareInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHardwareInit.Click
        SendVfd(Chr(27) + Chr(64))
    End Sub

    Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click
        SendVfd(Chr(12))
        ' Resetting to 0 makes the next btnUriage press show Case 1.
        MsgCount = 0
    End Sub

    Private Sub btnUriage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUriage.Click
        ' The count cycles 1, 2, 0, so starting from 0 the three lines show in the order Case 1,
        ' Case Else, Case 0.
        MsgCount += 1
        MsgCount = MsgCount Mod 3

        Select Case MsgCount
            Case 0
                SendVfd("ﾄﾏﾄｹﾁｬｯﾌﾟ       \120", "ｹｲ: 3ﾃﾝ      \12,345")
            Case 1
                SendVfd("ｷｬﾍﾞﾂ           \100", "ｹｲ: 1ﾃﾝ       \5,545")
            Case Else
                SendVfd("ﾏｸﾞﾛﾌﾞﾂ       \1,500", "ｹｲ: 1ﾃﾝ      \12,545")
        End Select

    End Sub

    Private Sub btnAzukari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAzukari.Click
        SendVfd("ｹｲ   10ﾃﾝ     \8,500", "ｵﾂﾘ:          \1,500")
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub

End Class
