<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.TStrp = New System.Windows.Forms.ToolStrip()
        Me.ButtonLaunch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonChart = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonStop = New System.Windows.Forms.ToolStripButton()
        Me.ButtonHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.WebMain = New System.Windows.Forms.WebBrowser()
        Me.TimerFin = New System.Windows.Forms.Timer(Me.components)
        Me.PictureGuide = New System.Windows.Forms.PictureBox()
        Me.TimerBlink = New System.Windows.Forms.Timer(Me.components)
        Me.TextID = New System.Windows.Forms.TextBox()
        Me.TextPW = New System.Windows.Forms.TextBox()
        Me.TextPath = New System.Windows.Forms.TextBox()
        Me.ButtonPath = New System.Windows.Forms.Button()
        Me.ODlg = New System.Windows.Forms.OpenFileDialog()
        Me.TextP2 = New System.Windows.Forms.TextBox()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.TStrp.SuspendLayout()
        CType(Me.PictureGuide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TStrp
        '
        Me.TStrp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonLaunch, Me.ToolStripSeparator3, Me.ButtonChart, Me.ToolStripSeparator2, Me.ButtonStop, Me.ButtonHelp, Me.ToolStripSeparator4, Me.PBar})
        Me.TStrp.Location = New System.Drawing.Point(0, 0)
        Me.TStrp.Name = "TStrp"
        Me.TStrp.Size = New System.Drawing.Size(559, 25)
        Me.TStrp.TabIndex = 6
        Me.TStrp.Text = "ToolStrip1"
        '
        'ButtonLaunch
        '
        Me.ButtonLaunch.Image = CType(resources.GetObject("ButtonLaunch.Image"), System.Drawing.Image)
        Me.ButtonLaunch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonLaunch.Name = "ButtonLaunch"
        Me.ButtonLaunch.Size = New System.Drawing.Size(49, 22)
        Me.ButtonLaunch.Text = "起動"
        Me.ButtonLaunch.ToolTipText = "HYPER SBIを起動します。"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ButtonChart
        '
        Me.ButtonChart.Checked = True
        Me.ButtonChart.CheckOnClick = True
        Me.ButtonChart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ButtonChart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonChart.Image = CType(resources.GetObject("ButtonChart.Image"), System.Drawing.Image)
        Me.ButtonChart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonChart.Name = "ButtonChart"
        Me.ButtonChart.Size = New System.Drawing.Size(23, 22)
        Me.ButtonChart.ToolTipText = "起動後の""世界の主要株式・為替指標チャート""の表示を切り替えます。"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ButtonStop
        '
        Me.ButtonStop.CheckOnClick = True
        Me.ButtonStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonStop.Image = CType(resources.GetObject("ButtonStop.Image"), System.Drawing.Image)
        Me.ButtonStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(23, 22)
        Me.ButtonStop.ToolTipText = "ランチャの自動終了を取りやめます。"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ButtonHelp.Image = CType(resources.GetObject("ButtonHelp.Image"), System.Drawing.Image)
        Me.ButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(23, 22)
        Me.ButtonHelp.ToolTipText = "オンラインドキュメントを表示します。"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'PBar
        '
        Me.PBar.Maximum = 5000
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(88, 22)
        Me.PBar.Value = 5000
        '
        'TimerStart
        '
        Me.TimerStart.Enabled = True
        Me.TimerStart.Interval = 10
        '
        'WebMain
        '
        Me.WebMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WebMain.Location = New System.Drawing.Point(0, 52)
        Me.WebMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebMain.Name = "WebMain"
        Me.WebMain.Size = New System.Drawing.Size(559, 243)
        Me.WebMain.TabIndex = 0
        '
        'TimerFin
        '
        '
        'PictureGuide
        '
        Me.PictureGuide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureGuide.Image = CType(resources.GetObject("PictureGuide.Image"), System.Drawing.Image)
        Me.PictureGuide.Location = New System.Drawing.Point(144, 48)
        Me.PictureGuide.Name = "PictureGuide"
        Me.PictureGuide.Size = New System.Drawing.Size(410, 80)
        Me.PictureGuide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureGuide.TabIndex = 5
        Me.PictureGuide.TabStop = False
        '
        'TimerBlink
        '
        Me.TimerBlink.Enabled = True
        Me.TimerBlink.Interval = 500
        '
        'TextID
        '
        Me.TextID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextID.Location = New System.Drawing.Point(236, 4)
        Me.TextID.Name = "TextID"
        Me.TextID.Size = New System.Drawing.Size(104, 19)
        Me.TextID.TabIndex = 1
        Me.TextID.Text = "ユーザーネーム"
        '
        'TextPW
        '
        Me.TextPW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextPW.Location = New System.Drawing.Point(344, 4)
        Me.TextPW.Name = "TextPW"
        Me.TextPW.Size = New System.Drawing.Size(104, 19)
        Me.TextPW.TabIndex = 2
        Me.TextPW.Text = "パスワード"
        '
        'TextPath
        '
        Me.TextPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextPath.Location = New System.Drawing.Point(64, 28)
        Me.TextPath.Name = "TextPath"
        Me.TextPath.Size = New System.Drawing.Size(492, 19)
        Me.TextPath.TabIndex = 5
        Me.TextPath.Text = "HYPER SBIの実行ファイルをフルパスで設定して下さい"
        '
        'ButtonPath
        '
        Me.ButtonPath.Location = New System.Drawing.Point(4, 28)
        Me.ButtonPath.Name = "ButtonPath"
        Me.ButtonPath.Size = New System.Drawing.Size(56, 20)
        Me.ButtonPath.TabIndex = 4
        Me.ButtonPath.Text = "実行パス"
        Me.ToolTipMain.SetToolTip(Me.ButtonPath, "HYPER SBIの実行パスを設定します。実行ファイル名は、""ETLogin.exe""ですのでご注意下さい。")
        Me.ButtonPath.UseVisualStyleBackColor = True
        '
        'ODlg
        '
        Me.ODlg.CheckFileExists = False
        Me.ODlg.ReadOnlyChecked = True
        '
        'TextP2
        '
        Me.TextP2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextP2.Location = New System.Drawing.Point(452, 4)
        Me.TextP2.Name = "TextP2"
        Me.TextP2.Size = New System.Drawing.Size(104, 19)
        Me.TextP2.TabIndex = 3
        Me.TextP2.Text = "取引パスワード"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 295)
        Me.Controls.Add(Me.TextP2)
        Me.Controls.Add(Me.ButtonPath)
        Me.Controls.Add(Me.PictureGuide)
        Me.Controls.Add(Me.TextPath)
        Me.Controls.Add(Me.TextPW)
        Me.Controls.Add(Me.TextID)
        Me.Controls.Add(Me.WebMain)
        Me.Controls.Add(Me.TStrp)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(564, 306)
        Me.Name = "FormMain"
        Me.Text = "HYPER SBIランチャ For SBI証券 HYPER-SBI"
        Me.TStrp.ResumeLayout(False)
        Me.TStrp.PerformLayout()
        CType(Me.PictureGuide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TStrp As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonLaunch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimerStart As System.Windows.Forms.Timer
    Friend WithEvents WebMain As System.Windows.Forms.WebBrowser
    Friend WithEvents TimerFin As System.Windows.Forms.Timer
    Friend WithEvents PictureGuide As System.Windows.Forms.PictureBox
    Friend WithEvents TimerBlink As System.Windows.Forms.Timer
    Friend WithEvents TextID As System.Windows.Forms.TextBox
    Friend WithEvents TextPW As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonChart As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TextPath As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPath As System.Windows.Forms.Button
    Friend WithEvents ODlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextP2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip

End Class
