' Each test shows the window as the program does and works it through the display stand-in of
' stubs/vfd2002e, which names its port and its log in VFD2002E_PORT and VFD2002E_LOG. The tests
' share the line, so they stay in this one class and run one at a time.
Public Class FormTests
    Implements IDisposable

    Private ReadOnly Port As String = Environment.GetEnvironmentVariable("VFD2002E_PORT")
    Private ReadOnly LogPath As String = Environment.GetEnvironmentVariable("VFD2002E_LOG")
    Private ReadOnly Form As New frmSampleVFD2002E

    Private Const Cabbage As String = Chr(11) & "ｷｬﾍﾞﾂ           \100" & Chr(11) & vbLf & "ｹｲ: 1ﾃﾝ       \5,545"

    Public Sub New()
        Global.VFD2002E.My.MySettings.Default.iniComPort = ""
        Global.VFD2002E.My.MySettings.Default.Save()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Chooses the display's port, clicks the button and checks what reaches the display's log,
    ' read in code page 932.
    Private Sub AssertSent(ByVal expected As String, ByVal button As Button)
        Form.ComboBox1.SelectedItem = Port
        Dim cp932 As Encoding = Encoding.GetEncoding(932)
        Dim start As Integer = CInt(New FileInfo(LogPath).Length)
        button.PerformClick()
        Dim deadline As Date = Now.AddSeconds(5)
        While New FileInfo(LogPath).Length < start + cp932.GetByteCount(expected) AndAlso Now < deadline
            Thread.Sleep(20)
        End While
        Thread.Sleep(100)
        Dim log As Byte() = File.ReadAllBytes(LogPath)
        Assert.Equal(expected, cp932.GetString(log, start, log.Length - start))
    End Sub

    <Fact()> _
    Public Sub StartListsTheDisplaysPortAndSelectsOne()
        Assert.Contains(Port, Form.ComboBox1.Items.Cast(Of String)())
        Assert.True(Form.ComboBox1.SelectedIndex >= 0)
    End Sub

    <Fact()> _
    Public Sub ChosenPortIsTakenAndSaved()
        Form.ComboBox1.SelectedItem = Port
        Assert.Equal(Port, Form.SerialPort1.PortName)
        Global.VFD2002E.My.MySettings.Default.Reload()
        Assert.Equal(Port, Global.VFD2002E.My.MySettings.Default.iniComPort)
    End Sub

    <Fact()> _
    Public Sub HardwareInitSendsEscAt()
        AssertSent(Chr(27) & "@", Form.btnHardwareInit)
    End Sub

    <Fact()> _
    Public Sub ClearSendsFormFeedAndRestartsTheSales()
        AssertSent(Cabbage, Form.btnUriage)
        AssertSent(Chr(12), Form.btnCls)
        AssertSent(Cabbage, Form.btnUriage)
    End Sub

    <Fact()> _
    Public Sub SalesShowTheThreeSamplesInTurn()
        AssertSent(Cabbage, Form.btnUriage)
        AssertSent(Chr(11) & "ﾏｸﾞﾛﾌﾞﾂ       \1,500" & Chr(11) & vbLf & "ｹｲ: 1ﾃﾝ      \12,545", Form.btnUriage)
        AssertSent(Chr(11) & "ﾄﾏﾄｹﾁｬｯﾌﾟ       \120" & Chr(11) & vbLf & "ｹｲ: 3ﾃﾝ      \12,345", Form.btnUriage)
    End Sub

    <Fact()> _
    Public Sub DepositShowsTotalAndChange()
        AssertSent(Chr(11) & "ｹｲ   10ﾃﾝ     \8,500" & Chr(11) & vbLf & "ｵﾂﾘ:          \1,500", Form.btnAzukari)
    End Sub

    <Fact()> _
    Public Sub RadjPadsAndCutsToTwentyCharacters()
        Assert.Equal("ｷｬﾍﾞﾂ               ", Form.radj("ｷｬﾍﾞﾂ"))
        Assert.Equal("ABCDEFGHIJKLMNOPQRST", Form.radj("ABCDEFGHIJKLMNOPQRSTUVWXYZ"))
    End Sub

    <Fact()> _
    Public Sub ExitClosesTheWindow()
        Form.btnExit.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub
End Class
