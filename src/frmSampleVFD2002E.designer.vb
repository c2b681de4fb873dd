<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSampleVFD2002E
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSampleVFD2002E))
        Me.btnCls = New System.Windows.Forms.Button
        Me.btnUriage = New System.Windows.Forms.Button
        Me.btnAzukari = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.btnHardwareInit = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnCls
        '
        Me.btnCls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCls.Location = New System.Drawing.Point(62, 128)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(183, 23)
        Me.btnCls.TabIndex = 0
        Me.btnCls.Text = "画面クリア"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'btnUriage
        '
        Me.btnUriage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUriage.Location = New System.Drawing.Point(62, 175)
        Me.btnUriage.Name = "btnUriage"
        Me.btnUriage.Size = New System.Drawing.Size(183, 23)
        Me.btnUriage.TabIndex = 1
        Me.btnUriage.Text = "商品売り上げ"
        Me.btnUriage.UseVisualStyleBackColor = True
        '
        'btnAzukari
        '
        Me.btnAzukari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAzukari.Location = New System.Drawing.Point(62, 222)
        Me.btnAzukari.Name = "btnAzukari"
        Me.btnAzukari.Size = New System.Drawing.Size(183, 23)
        Me.btnAzukari.TabIndex = 2
        Me.btnAzukari.Text = "預かり"
        Me.btnAzukari.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(62, 269)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(183, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "終了"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(168, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "by Example Labs 2008"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "送信先"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(62, 37)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(183, 20)
        Me.ComboBox1.TabIndex = 7
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = My.MySettings.Default.IniBaudRate
        Me.SerialPort1.DataBits = My.MySettings.Default.IniDataBits
        Me.SerialPort1.Handshake = My.MySettings.Default.IniHandShake
        Me.SerialPort1.ReadTimeout = 5000
        Me.SerialPort1.RtsEnable = True
        Me.SerialPort1.StopBits = My.MySettings.Default.IniStopBits
        Me.SerialPort1.WriteTimeout = 5000
        '
        'btnHardwareInit
        '
        Me.btnHardwareInit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHardwareInit.Location = New System.Drawing.Point(62, 81)
        Me.btnHardwareInit.Name = "btnHardwareInit"
        Me.btnHardwareInit.Size = New System.Drawing.Size(183, 23)
        Me.btnHardwareInit.TabIndex = 8
        Me.btnHardwareInit.Text = "VFD2002E初期化"
        Me.btnHardwareInit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(42, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(222, 92)
        Me.Label3.TabIndex = 9
        '
        'frmSampleVFD2002E
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 316)
        Me.Controls.Add(Me.btnHardwareInit)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAzukari)
        Me.Controls.Add(Me.btnUriage)
        Me.Controls.Add(Me.btnCls)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(300, 350)
        Me.Name = "frmSampleVFD2002E"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VFD2002Eテスト by VB2008"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnUriage As System.Windows.Forms.Button
    Friend WithEvents btnAzukari As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnHardwareInit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
