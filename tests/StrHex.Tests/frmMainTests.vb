'frmMain を表示して Load と Shown を通し、ボタンのクリックで各機能を確かめる
Public Class frmMainTests

    ''' <summary>
    ''' Shows a new form and pumps the message queue once so Load and Shown run before the caller
    ''' inspects it; the caller owns the form and must dispose or close it.
    ''' </summary>
    Private Shared Function ShowMain() As frmMain
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    <Fact>
    Public Sub StartTakesPlaceAndSizeFromSettings()
        ' The settings are written before the form is created so that the form's start-up code
        ' reads them, and the values stay in My.Settings for later tests.
        My.Settings.Location = New Point(120, 90)
        My.Settings.Size = New Size(500, 350)
        Using frm As frmMain = ShowMain()
            Assert.Equal(New Point(120, 90), frm.Location)
            Assert.Equal(New Size(500, 350), frm.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingKeepsOnlyNormalPlaceAndSize()
        ' The form is not wrapped in Using because this test checks what Close writes back to the
        ' settings.
        Dim frm As frmMain = ShowMain()
        frm.Location = New Point(40, 30)
        frm.Size = New Size(520, 360)
        frm.Close()
        Assert.Equal(New Point(40, 30), My.Settings.Location)
        Assert.Equal(New Size(520, 360), My.Settings.Size)

        'Mono の X11 ドライバーは表示したウィンドウの状態を常に Normal と返すので、最大化したフォームは表示せずに閉じる
        frm = New frmMain With {.WindowState = FormWindowState.Maximized}
        ' Reading Handle creates the window without showing it, so Close runs while WindowState is
        ' still Maximized; the settings keeping 40,30 and 520x360 shows that maximized bounds are
        ' not stored.
        Dim handle As IntPtr = frm.Handle
        frm.Close()
        Assert.Equal(New Point(40, 30), My.Settings.Location)
        Assert.Equal(New Size(520, 360), My.Settings.Size)
    End Sub

    <Fact>
    Public Sub StrToHexFillsAllFourEncodings()
        Using frm As frmMain = ShowMain()
            ' For "あA" the Shift_JIS bytes are 82 A0 41, UTF-8 gives E3 81 82 41, little-endian
            ' UTF-16 gives 42 30 41 00 with the low byte first, and EUC-JP gives A4 A2 41.
            frm.txtStr.Text = "あA"
            frm.btnStrToHex.PerformClick()
            Assert.Equal("82 A0 41", frm.txtSjis.Text)
            Assert.Equal("E3 81 82 41", frm.txtUtf8.Text)
            Assert.Equal("42 30 41 00", frm.txtUnicode.Text)
            Assert.Equal("A4 A2 41", frm.txtEuc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HexToStrReadsTheSelectedEncoding()
        Using frm As frmMain = ShowMain()
            ' The checked radio button chooses which hex box is decoded.
            frm.rdoEuc.Checked = True
            frm.txtEuc.Text = "A4 A2 41"
            frm.btnHexToStr.PerformClick()
            Assert.Equal("あA", frm.txtStr.Text)

            '奇数桁の最後の1桁は捨てられ、空なら空文字列になる
            frm.txtEuc.Text = "41 4"
            frm.btnHexToStr.PerformClick()
            Assert.Equal("A", frm.txtStr.Text)
            frm.txtEuc.Text = ""
            frm.btnHexToStr.PerformClick()
            Assert.Equal("", frm.txtStr.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HexToStrRejectsNonHexAndLeavesTheString()
        Using frm As frmMain = ShowMain()
            frm.txtStr.Text = "元のまま"
            frm.txtSjis.Text = "41 4G"
            Dim caption As String = Nothing
            ' The error dialog is modal, so PerformClick blocks; this Timer ticks inside the
            ' dialog's message loop, records the caption of the first open form that is not frm,
            ' and closes it so the test cannot hang.
            Dim closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms
                                            If box IsNot frm Then
                                                caption = box.Text
                                                box.Close()
                                                closer.Stop()
                                                Exit For
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            frm.btnHexToStr.PerformClick()
            ' If no dialog appeared, caption stays Nothing and the next assertion fails.
            closer.Dispose()
            Assert.Equal("エラー", caption)
            Assert.Equal("元のまま", frm.txtStr.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckingARadioButtonMakesOnlyItsBoxEditable()
        Using frm As frmMain = ShowMain()
            frm.rdoUtf8.Checked = True
            Assert.False(frm.txtUtf8.ReadOnly)
            Assert.True(frm.txtSjis.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub HelpFileLiesWhereHelpNamespacePoints()
        Using frm As New frmMain
            ' CodeBase is a file URI, and LocalPath turns it into a path; backslashes in
            ' HelpNamespace become slashes so the path also resolves under Mono.
            Dim exeDir As String = Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath)
            Assert.True(File.Exists(Path.Combine(exeDir, frm.hppMain.HelpNamespace.Replace("\"c, "/"c))))
        End Using
    End Sub

End Class
