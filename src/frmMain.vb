' Shows the bytes of the text in txtStr as space-separated two-digit hex dumps in four encodings:
' Shift_JIS, UTF-8, UTF-16 little-endian (Encoding.Unicode) and EUC-JP. It can also turn one
' edited dump back into text. The checked radio button picks which dump box is editable and which
' encoding decodes it, through two dictionaries filled in Shown that map each button to its box
' and encoding. InitFlag keeps CheckedChanged idle until those dictionaries exist. Window bounds
' persist through My.Settings.
Imports System.Text

Public Class frmMain

    Private dicRdoToTxt As New Dictionary(Of RadioButton, TextBox)
    Private dicRdoToEnc As New Dictionary(Of RadioButton, Encoding)

    ''' <summary>
    ''' Stays True until Shown fills the dictionaries, because a CheckedChanged lookup before then
    ''' would find no key and throw.
    ''' </summary>
    Private InitFlag As Boolean = True 'コントロール初期化時の処理をスキップするフラグ

#Region "フォームの処理"

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.Location
        Me.Size = My.Settings.Size
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Saving only in the Normal state keeps maximized or minimized bounds from being restored
        ' on the next Load.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.Location = Me.Location
            My.Settings.Size = Me.Size
        End If
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'セレクトするラジオボタンに対応するテキストボックスをディクショナリに登録
        Me.dicRdoToTxt.Add(Me.rdoSjis, Me.txtSjis)
        Me.dicRdoToTxt.Add(Me.rdoUtf8, Me.txtUtf8)
        Me.dicRdoToTxt.Add(Me.rdoUnicode, Me.txtUnicode)
        Me.dicRdoToTxt.Add(Me.rdoEuc, Me.txtEuc)

        'セレクトするラジオボタンに対応するEncodingをディクショナリに登録
        Me.dicRdoToEnc.Add(Me.rdoSjis, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Me.dicRdoToEnc.Add(Me.rdoUtf8, System.Text.Encoding.UTF8)
        Me.dicRdoToEnc.Add(Me.rdoUnicode, System.Text.Encoding.Unicode)
        Me.dicRdoToEnc.Add(Me.rdoEuc, System.Text.Encoding.GetEncoding("EUC-JP"))

        ' From here on, radio button changes toggle ReadOnly on their mapped box.
        Me.InitFlag = False
    End Sub

#End Region

#Region "自作関数"

    '１桁の16進数を２桁にする
    Private Function ZHex(ByVal Value As Byte) As String
        ' Prefixing "0" and keeping the last two characters pads single digits, e.g. 5 gives "05",
        ' while 255 gives "0FF" and then "FF".
        Dim RtnStr As String = "0" & Hex(Value)
        Return RtnStr.Substring(RtnStr.Length - 2, 2)
    End Function

    'Strに16進数以外の文字が混じっていればFalse
    Private Function CheckHex(ByVal Str As String) As Boolean
        Dim HexStr As String = "0123456789ABCDEFabcdef"
        ' Only the first two characters are examined, so the caller must pass exactly a
        ' two-character pair.
        If Not HexStr.Contains(Str.Substring(0, 1)) Then Return False
        If Not HexStr.Contains(Str.Substring(1, 1)) Then Return False
        Return True
    End Function

#End Region

#Region "イベント処理"

    'ヘルプ
    Private Sub lblHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelp.Click
        System.Windows.Forms.Help.ShowHelp(Me, Me.hppMain.HelpNamespace, "window.html")
    End Sub

    Private Sub rdoSjis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSjis.CheckedChanged, rdoUtf8.CheckedChanged, rdoUnicode.CheckedChanged, rdoEuc.CheckedChanged
        If Me.InitFlag Then Exit Sub 'コントロールの初期化時はスキップ
        Dim rdo As RadioButton = CType(sender, RadioButton)
        '選択されたラジオボタンに対応するテキストボックスのリードオンリーを外す
        Me.dicRdoToTxt.Item(rdo).ReadOnly = Not rdo.Checked
    End Sub

    Private Sub btnStrToHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrToHex.Click
        'txtStr.TextをSjisで16進数表現に変換
        Dim byteSjis() As Byte = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(Me.txtStr.Text)
        Dim txtSjisWork As String = String.Empty
        For Each byteTmp As Byte In byteSjis
            ' A space goes before every byte except the first, so "A" in UTF-16 becomes "41 00".
            If Not txtSjisWork.Equals(String.Empty) Then txtSjisWork = txtSjisWork & Space(1)
            txtSjisWork = txtSjisWork & Me.ZHex(byteTmp)
        Next
        Me.txtSjis.Text = txtSjisWork

        'txtStr.TextをUtf8で16進数表現に変換
        Dim byteUtf8() As Byte = System.Text.Encoding.UTF8.GetBytes(Me.txtStr.Text)
        Dim txtUtf8Work As String = String.Empty
        For Each byteTmp As Byte In byteUtf8
            If Not txtUtf8Work.Equals(String.Empty) Then txtUtf8Work = txtUtf8Work & Space(1)
            txtUtf8Work = txtUtf8Work & Me.ZHex(byteTmp)
        Next
        Me.txtUtf8.Text = txtUtf8Work

        'txtStr.TextをUnicodeで16進数表現に変換
        Dim byteUnicode() As Byte = System.Text.Encoding.Unicode.GetBytes(Me.txtStr.Text)
        Dim txtUnicodeWork As String = String.Empty
        For Each byteTmp As Byte In byteUnicode
            If Not txtUnicodeWork.Equals(String.Empty) Then txtUnicodeWork = txtUnicodeWork & Space(1)
            txtUnicodeWork = txtUnicodeWork & Me.ZHex(byteTmp)
        Next
        Me.txtUnicode.Text = txtUnicodeWork

        'txtStr.TextをEUCで16進数表現に変換
        Dim byteEUC() As Byte = System.Text.Encoding.GetEncoding("EUC-JP").GetBytes(Me.txtStr.Text)
        Dim txtEucWork As String = String.Empty
        For Each byteTmp As Byte In byteEUC
            If Not txtEucWork.Equals(String.Empty) Then txtEucWork = txtEucWork & Space(1)
            txtEucWork = txtEucWork & Me.ZHex(byteTmp)
        Next
        Me.txtEuc.Text = txtEucWork
    End Sub

    Private Sub btnHexToStr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHexToStr.Click
        '選択されたラジオボタンに対応するテキストボックスのテキストを取得
        Dim TargetStr As String = String.Empty
        ' If no button is checked, TargetStr stays empty, the byte array has zero length and
        ' txtStr is set to an empty string.
        Dim targetEnc As Encoding = Encoding.Default
        For Each rdo As RadioButton In Me.dicRdoToTxt.Keys
            If rdo.Checked Then
                TargetStr = dicRdoToTxt.Item(rdo).Text
                targetEnc = dicRdoToEnc.Item(rdo)
                Exit For
            End If
        Next
        'スペースを除外
        TargetStr = TargetStr.Replace(" ", "")
        '16進数にバイト配列に変換
        Dim byteWork(TargetStr.Length \ 2 - 1) As Byte
        For i As Integer = 0 To UBound(byteWork)
            Dim ValStr As String = TargetStr.Substring(i * 2, 2)
            ' The first invalid pair aborts the whole conversion, leaving txtStr unchanged.
            If Not CheckHex(ValStr) Then
                MsgBox("16進数以外の文字が含まれています", MsgBoxStyle.Exclamation, "エラー")
                Exit Sub
            End If
            ' Val with an "&H" prefix parses the pair as hex, e.g. "41" gives 65, which CByte
            ' narrows to one byte.
            byteWork(i) = CByte(Val("&H" + ValStr))
        Next
        '文字列に変換してtxtStr.Textに入れる
        Me.txtStr.Text = targetEnc.GetString(byteWork)
    End Sub

#End Region

End Class
