<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtStr = New System.Windows.Forms.TextBox
        Me.btnStrToHex = New System.Windows.Forms.Button
        Me.btnHexToStr = New System.Windows.Forms.Button
        Me.rdoSjis = New System.Windows.Forms.RadioButton
        Me.rdoUtf8 = New System.Windows.Forms.RadioButton
        Me.rdoUnicode = New System.Windows.Forms.RadioButton
        Me.rdoEuc = New System.Windows.Forms.RadioButton
        Me.txtSjis = New System.Windows.Forms.TextBox
        Me.txtUtf8 = New System.Windows.Forms.TextBox
        Me.txtUnicode = New System.Windows.Forms.TextBox
        Me.txtEuc = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.hppMain = New System.Windows.Forms.HelpProvider
        Me.lblHelp = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "文字列(&S)："
        '
        'txtStr
        '
        Me.txtStr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStr.Location = New System.Drawing.Point(15, 30)
        Me.txtStr.Multiline = True
        Me.txtStr.Name = "txtStr"
        Me.txtStr.Size = New System.Drawing.Size(402, 63)
        Me.txtStr.TabIndex = 1
        '
        'btnStrToHex
        '
        Me.btnStrToHex.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStrToHex.Location = New System.Drawing.Point(162, 99)
        Me.btnStrToHex.Name = "btnStrToHex"
        Me.btnStrToHex.Size = New System.Drawing.Size(48, 29)
        Me.btnStrToHex.TabIndex = 2
        Me.btnStrToHex.Text = "↓"
        Me.btnStrToHex.UseVisualStyleBackColor = True
        '
        'btnHexToStr
        '
        Me.btnHexToStr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHexToStr.Location = New System.Drawing.Point(216, 99)
        Me.btnHexToStr.Name = "btnHexToStr"
        Me.btnHexToStr.Size = New System.Drawing.Size(48, 29)
        Me.btnHexToStr.TabIndex = 3
        Me.btnHexToStr.Text = "↑"
        Me.btnHexToStr.UseVisualStyleBackColor = True
        '
        'rdoSjis
        '
        Me.rdoSjis.AutoSize = True
        Me.rdoSjis.Checked = True
        Me.rdoSjis.Location = New System.Drawing.Point(15, 17)
        Me.rdoSjis.Name = "rdoSjis"
        Me.rdoSjis.Size = New System.Drawing.Size(75, 22)
        Me.rdoSjis.TabIndex = 4
        Me.rdoSjis.TabStop = True
        Me.rdoSjis.Text = "Shift JIS"
        Me.rdoSjis.UseVisualStyleBackColor = True
        '
        'rdoUtf8
        '
        Me.rdoUtf8.AutoSize = True
        Me.rdoUtf8.Location = New System.Drawing.Point(15, 48)
        Me.rdoUtf8.Name = "rdoUtf8"
        Me.rdoUtf8.Size = New System.Drawing.Size(62, 22)
        Me.rdoUtf8.TabIndex = 5
        Me.rdoUtf8.Text = "UTF-8"
        Me.rdoUtf8.UseVisualStyleBackColor = True
        '
        'rdoUnicode
        '
        Me.rdoUnicode.AutoSize = True
        Me.rdoUnicode.Location = New System.Drawing.Point(15, 79)
        Me.rdoUnicode.Name = "rdoUnicode"
        Me.rdoUnicode.Size = New System.Drawing.Size(72, 22)
        Me.rdoUnicode.TabIndex = 6
        Me.rdoUnicode.Text = "Unicode"
        Me.rdoUnicode.UseVisualStyleBackColor = True
        '
        'rdoEuc
        '
        Me.rdoEuc.AutoSize = True
        Me.rdoEuc.Location = New System.Drawing.Point(15, 110)
        Me.rdoEuc.Name = "rdoEuc"
        Me.rdoEuc.Size = New System.Drawing.Size(50, 22)
        Me.rdoEuc.TabIndex = 7
        Me.rdoEuc.Text = "EUC"
        Me.rdoEuc.UseVisualStyleBackColor = True
        '
        'txtSjis
        '
        Me.txtSjis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSjis.Location = New System.Drawing.Point(97, 16)
        Me.txtSjis.Name = "txtSjis"
        Me.txtSjis.Size = New System.Drawing.Size(320, 25)
        Me.txtSjis.TabIndex = 8
        '
        'txtUtf8
        '
        Me.txtUtf8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUtf8.Location = New System.Drawing.Point(97, 47)
        Me.txtUtf8.Name = "txtUtf8"
        Me.txtUtf8.ReadOnly = True
        Me.txtUtf8.Size = New System.Drawing.Size(320, 25)
        Me.txtUtf8.TabIndex = 9
        '
        'txtUnicode
        '
        Me.txtUnicode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnicode.Location = New System.Drawing.Point(97, 78)
        Me.txtUnicode.Name = "txtUnicode"
        Me.txtUnicode.ReadOnly = True
        Me.txtUnicode.Size = New System.Drawing.Size(320, 25)
        Me.txtUnicode.TabIndex = 10
        '
        'txtEuc
        '
        Me.txtEuc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEuc.Location = New System.Drawing.Point(97, 109)
        Me.txtEuc.Name = "txtEuc"
        Me.txtEuc.ReadOnly = True
        Me.txtEuc.Size = New System.Drawing.Size(320, 25)
        Me.txtEuc.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.rdoSjis)
        Me.Panel1.Controls.Add(Me.txtEuc)
        Me.Panel1.Controls.Add(Me.rdoUtf8)
        Me.Panel1.Controls.Add(Me.txtUnicode)
        Me.Panel1.Controls.Add(Me.rdoUnicode)
        Me.Panel1.Controls.Add(Me.txtUtf8)
        Me.Panel1.Controls.Add(Me.rdoEuc)
        Me.Panel1.Controls.Add(Me.txtSjis)
        Me.Panel1.Location = New System.Drawing.Point(3, 147)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(431, 146)
        Me.Panel1.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.lblHelp)
        Me.Panel2.Controls.Add(Me.txtStr)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnHexToStr)
        Me.Panel2.Controls.Add(Me.btnStrToHex)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(431, 138)
        Me.Panel2.TabIndex = 13
        '
        'hppMain
        '
        Me.hppMain.HelpNamespace = ".\StrHex.chm"
        '
        'lblHelp
        '
        Me.lblHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHelp.Image = CType(resources.GetObject("lblHelp.Image"), System.Drawing.Image)
        Me.lblHelp.Location = New System.Drawing.Point(401, 9)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(16, 16)
        Me.lblHelp.TabIndex = 14
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(441, 299)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hppMain.SetHelpKeyword(Me, "window.html")
        Me.hppMain.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "frmMain"
        Me.hppMain.SetShowHelp(Me, True)
        Me.Text = "StrHex"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStr As System.Windows.Forms.TextBox
    Friend WithEvents btnStrToHex As System.Windows.Forms.Button
    Friend WithEvents btnHexToStr As System.Windows.Forms.Button
    Friend WithEvents rdoSjis As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUtf8 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUnicode As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEuc As System.Windows.Forms.RadioButton
    Friend WithEvents txtSjis As System.Windows.Forms.TextBox
    Friend WithEvents txtUtf8 As System.Windows.Forms.TextBox
    Friend WithEvents txtUnicode As System.Windows.Forms.TextBox
    Friend WithEvents txtEuc As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents hppMain As System.Windows.Forms.HelpProvider
    Friend WithEvents lblHelp As System.Windows.Forms.Label

End Class
