' Collects mail files with a chosen extension from a folder tree, parses each into a Mail record,
' and lets the user narrow the set by correspondent address and date range before writing the
' conversation into Form3's rich text box. Control runs from Button1_Click (GetAllFiles, then
' Yomitori) through Button2_Click and Button4_Click, which both filter via SakuZyo, to
' Button3_Click; each step enables the button for the next one. StMail is indexed in parallel with
' ListBox1, so every change to ListBox1 is followed by a Yomitori call to rebuild it. The
' extension and own address live in AppSettings, loaded from an XML file after a license check on
' load and saved on close.
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization


Public Class Form1

    ''' <summary>
    ''' One parsed mail. MToFrom is set by Yomitori to exactly "From" or "To", and Button3_Click
    ''' switches on those strings. MDate stays a string and is converted with CDate at each
    ''' comparison.
    ''' </summary>
    Private Structure Mail
        Public MName As String      'ファイル名
        Public MDate As String      '作成日付
        Public MAddress As String   'アドレス
        Public MHonbun As String    'メール本文
        Public MToFrom As String    '送信受信の区別
    End Structure

    '2008,2,11追加
    Private AiteName As String  '相手の表示名
    Private MyName As String    '自分の表示名
    Private FolderPath As String    '選択したフォルダのパスを格納

    ''' <summary>
    ''' Rebuilt by every Yomitori call with one element per ListBox1 item, so StMail(i) describes
    ''' ListBox1.Items(i) only until the list is changed again.
    ''' </summary>
    Private StMail() As Mail    'メール　先頭の"S"は構造体を明示する為

    ''' <summary>
    ''' Created with the form; Button3_Click makes a new one if the user has closed it.
    ''' </summary>
    Private frmForm As New Form3

    '2008.2.14
    '自分のアドレス
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        '無記入判断追加
        If TextBox2.Text = "" Then
            '何もしない
        Else
            ' An empty box leaves the saved address untouched, but Yomitori compares against
            ' TextBox2.Text directly, so a blank box still affects parsing.
            AppSettings.MyAddress = TextBox2.Text
        End If

    End Sub
    '拡張子
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' GetAllFiles matches against TextBox1.Text itself; this assignment only keeps AppSettings
        ' in step so the value is saved on close.
        AppSettings.Kakutyo = TextBox1.Text
    End Sub

    '2008,2,11
    'メールを読み取る
    'メール本文、日付、送信か受信かの区別
    'ファイル整理のアドレスリスト作成
    Private Sub Yomitori()

        Dim flag As Boolean
        Dim MailText As String
        Dim j As Integer
        Dim MAdd As String
        Dim StartAddress1 As Integer
        Dim EndAddress1 As Integer
        Dim AddMain1 As String
        Dim AddMain2 As String
        Dim AddMain3 As String
        Dim AddMain4 As String

        Dim i As Integer

        Dim AddRem1 As Integer
        Dim AddRem2 As Integer
        Dim DateMain1 As String
        Dim DateMain2 As String
        Dim StartDate As Integer
        Dim EndDate As Integer
        Dim strjikan As Date
        Dim strkousinkikan As Date
        Dim HonbunMain1 As String
        Dim HonbunMain2 As String
        Dim StartHonbun As Integer
        Dim EndHonbun As Integer

        ' Any failure, such as a missing header, an unparsable date or an unreadable file, jumps
        ' to err; StMail entries after the failing mail keep their default empty values.
        On Error GoTo err

        ' With an empty ListBox1 this gives an empty array, the loop is skipped, and both date
        ' variables keep their default value.
        ReDim StMail(ListBox1.Items.Count - 1)

        For i = 0 To ListBox1.Items.Count - 1

            ' ListBox1 items are full paths, so the same string serves as the record name and as
            ' the file to open.
            StMail(i).MName = ListBox1.Items(i)

            ' Encoding.Default is the system's ANSI code page, so files must be in that encoding
            ' to read correctly.
            Dim file1 As New StreamReader(StMail(i).MName, System.Text.Encoding.Default)
            MailText = file1.ReadToEnd()
            file1.Close()

            '送信か受信か調べる

            AddMain1 = "From:"
            AddMain2 = vbCr
            AddMain3 = "To:"
            AddMain4 = vbCr

            AddRem1 = 5
            AddRem2 = 3

            ' The sender is the text between "From:" and the next CR. Example: "From: a@b"
            ' followed by CR at index 9 gives Substring(5, 4) = " a@b", trimmed to "a@b". A
            ' missing header makes IndexOf return -1 and the next call throws.
            StartAddress1 = MailText.IndexOf(AddMain1)
            EndAddress1 = MailText.IndexOf(AddMain2, StartAddress1)

            MAdd = MailText.Substring(StartAddress1 + AddRem1, EndAddress1 - StartAddress1 - AddRem1)

            MAdd = MAdd.Trim()

            ' A blank sender or one equal to the user's own address marks the mail as sent, so the
            ' recipient is read from "To:" instead; any other sender is a received mail and the
            ' To: parsing is skipped.
            If MAdd = "" Or MAdd = TextBox2.Text.Trim() Then
            Else

                StMail(i).MAddress = MAdd
                StMail(i).MToFrom = "From"
                GoTo 20

            End If
10:
            StartAddress1 = MailText.IndexOf(AddMain3)

            ' With AppSettings.Number set to 1 the search continues past the first "To:" and takes
            ' the second one; AddRem2 is the length of "To:".
            If AppSettings.Number = 1 Then
                StartAddress1 = MailText.IndexOf(AddMain3, StartAddress1 + 1)            '設定が1のとき、2番目の受け手マーク"To:"から読み取り
            End If

            EndAddress1 = MailText.IndexOf(AddMain4, StartAddress1)

            MAdd = MailText.Substring(StartAddress1 + AddRem2, EndAddress1 - StartAddress1 - AddRem2)

            MAdd = MAdd.Trim()

            If MAdd = "" Or MAdd = TextBox2.Text.Trim() Then
                ' Leaves the whole scan, so later StMail entries and the date labels are not
                ' updated until the file is removed and the scan rerun.
                j = MsgBox(ListBox1.Items(i) & "のアドレスが見当たりません。このファイルを削除して再度実行して下さい。", , "中断")

                Exit Sub

            End If

            StMail(i).MAddress = MAdd
            StMail(i).MToFrom = "To"

'アドレスリストの追加削除
20:


            ' Adds the address only if not already listed, so ListBox2 holds distinct addresses in
            ' the order first seen; j is reused here as the loop index.
            If ListBox2.Items.Count <> 0 Then
                flag = False
                For j = 0 To ListBox2.Items.Count - 1
                    If StMail(i).MAddress = ListBox2.Items(j) Then
                        flag = True
                        Exit For
                    End If
                Next
                'フラッグがFalseのときアドレスをリストボックス2に追加
                If Not flag Then
                    ListBox2.Items.Add(StMail(i).MAddress)
                End If

            Else                              ' リスト挿入                           
                ListBox2.Items.Add(StMail(i).MAddress)
            End If
            Button2.Enabled = True

            'メール作成日付
            'メール日付の読み取りと比較
            DateMain1 = "Date:"
            DateMain2 = ","
            Dim DateMain3 As String = vbCr
            Dim DateMain4 As String = ":"

            Dim DateCom1 As Integer = 1
            Dim DateCom2 As Integer = 2
            StartDate = MailText.IndexOf(DateMain1)
            StartDate = MailText.IndexOf(DateMain2, StartDate)
            EndDate = MailText.IndexOf(DateMain3, StartDate)
            EndDate = MailText.LastIndexOf(DateMain4, EndDate)
            StMail(i).MDate = MailText.Substring(StartDate + DateCom1, EndDate - StartDate + DateCom2)
            StMail(i).MDate = StMail(i).MDate.Trim()
            ' The first mail seeds both the latest (strjikan) and earliest (strkousinkikan) dates;
            ' later mails only widen that range.
            If i = 0 Then
                strjikan = CDate(StMail(i).MDate)
                strkousinkikan = CDate(StMail(i).MDate)    '交信期間
            Else
                If CDate(StMail(i).MDate) > strjikan Then
                    strjikan = CDate(StMail(i).MDate)
                End If
                If CDate(StMail(i).MDate) < strkousinkikan Then
                    strkousinkikan = CDate(StMail(i).MDate)
                End If
            End If

            'メール本文
            'Chr(13) + Chr(10)以降がメール本文
            HonbunMain1 = "8bit"
            HonbunMain2 = vbCr
            Dim HonbunMain3 As String = "END:VBODY"
            Dim HonbunMain4 As String = vbLf

            Dim HonbunCom1 As Integer = 1
            Dim HonbunCom2 As Integer = 3

            StartHonbun = MailText.IndexOf(HonbunMain1)
            StartHonbun = MailText.IndexOf(HonbunMain2, StartHonbun)

            EndHonbun = MailText.LastIndexOf(HonbunMain3)

            If AppSettings.Number = 0 Then
                EndHonbun = MailText.LastIndexOf(HonbunMain4, EndHonbun - HonbunCom2)
            End If
            StMail(i).MHonbun = MailText.Substring(StartHonbun + HonbunCom1, EndHonbun - StartHonbun - HonbunCom1)
            StMail(i).MHonbun = StMail(i).MHonbun.Trim()

        Next

        ' The earliest and latest dates become the default range for the date filter in SakuZyo.
        Label5.Text = strkousinkikan
        Label7.Text = strjikan
        DateTimePicker1.Value = strkousinkikan  '最小日付
        DateTimePicker2.Value = strjikan        '最大日付

        Exit Sub

err:
        MessageBox.Show(Err.Description & "設定が正しいか確認ください。", "Error")

    End Sub
    '2008.2.14
    '自分のアドレスを設定しているか、確認、設定していない場合、注意を促す
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The own address is required because Yomitori uses it to tell sent mails from received
        ' ones.
        Dim SentakuPath As String   'フォルダーの選択結果を受け取る変数

        If TextBox2.Text = "" Then
            MsgBox("""自分のアドレス""が登録されていません。")
            Exit Sub
        End If

        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            SentakuPath = FolderBrowserDialog1.SelectedPath  'フォルダー選択結果を代入
            'フォルダと拡張子が被っていると表示されない場合の対処
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            ListBox1.HorizontalScrollbar = True

            GetAllFiles(SentakuPath)
            Call Yomitori()
        End If

    End Sub
    'フォルダからファイルの発掘
    '2007.2.14
    Private Sub GetAllFiles(ByVal sourDirectory As String)

        Dim dir As String
        Dim dirs As String()
        'まずはファイルを検索
        Dim fpath As String
        ' GetFiles lists only this folder's own files; subfolders are handled by the recursive
        ' call below, so a folder's files come before those of its subfolders.
        Dim fpaths As String() = System.IO.Directory.GetFiles(sourDirectory)
        Dim sourPath As String

        '入力ディレクトリの末尾に区切り文字（Windowsでは\）がない場合は追加
        sourPath = sourDirectory
        ' Guarantees exactly one separator between the folder path and the file name when the path
        ' is rebuilt.
        If sourPath.EndsWith(IO.Path.DirectorySeparatorChar) = False Then sourPath += IO.Path.DirectorySeparatorChar

        For Each fpath In fpaths

            Dim str As String
            Dim iPos As Integer
            Dim kakutyo As String

            str = sourPath + System.IO.Path.GetFileName(fpath)

            '拡張子の検索
            iPos = str.LastIndexOf(".")
            kakutyo = str.Substring(iPos + 1)


            Select Case kakutyo
                Case TextBox1.Text
                    ListBox1.Items.Add(sourPath + System.IO.Path.GetFileName(fpath))

            End Select
        Next

        'ディレクトリを検索
        dirs = System.IO.Directory.GetDirectories(sourDirectory)

        '見つかったすべてのディレクトリに対し、再帰的に処理を繰り返す
        For Each dir In dirs
            Call GetAllFiles(dir)
        Next

    End Sub
    '2008.2.14
    'ファイルを削除してListBox1を更新
    Private Sub ListBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseUp

        ' A right click shows the parsed record of the selected mail, relying on StMail(i)
        ' matching ListBox1 index i. Yes removes the entry from ListBox1; no file operation is
        ' done here.
        With ListBox1
            Select Case e.Button
                Case MouseButtons.Right
                    If .SelectedIndex <> -1 Then
                        Dim i As Integer
                        i = .SelectedIndex

                        Dim massage As String = StMail(i).MToFrom & ":" & StMail(i).MAddress & ", " _
                                                 & StMail(i).MDate & ", " & StMail(i).MHonbun _
                                                 & Chr(13) & " このファイルを削除しますか？"

                        Dim message1 As Integer
                        message1 = MsgBox(massage, vbYesNo, "メール詳細確認")

                        If message1 = vbYes Then
                            ListBox1.Items.Remove(ListBox1.SelectedItem)
                        End If
                        ' Re-reads even when No is chosen; the address list is rebuilt from the remaining files.
                        ListBox2.Items.Clear()
                        Call Yomitori()

                    End If
            End Select
        End With

    End Sub
    'ファイル整理
    '2008.2.14
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Keeps only mails whose parsed address equals the selected ListBox2 entry, then enables
        ' the date step.
        With ListBox2
            If .SelectedIndex <> -1 Then
                Dim Aite As String
                Aite = .SelectedItem
                Call SakuZyo(2, Aite)
            End If
        End With
        Button4.Enabled = True

    End Sub
    '期間設定、アドレス整理をバックアップする関数
    '2008.2.14
    '2008.2.29
    Private Sub SakuZyo(ByVal KozoMem As Integer, ByVal Content As String)

        Dim i As Integer

        ' Content is used only by case 2. Both loops run backwards so RemoveAt does not shift
        ' items not yet visited, and StMail(i) stays aligned because the array is rebuilt only
        ' after the loop. Case 1 keeps mails within the two pickers' values, inclusive.
        Select Case KozoMem
            Case 1  '期間設定
                For i = ListBox1.Items.Count - 1 To 0 Step -1
                    If CDate(StMail(i).MDate) < DateTimePicker1.Value Or CDate(StMail(i).MDate) > DateTimePicker2.Value Then
                        ListBox1.Items.RemoveAt(i)
                    End If
                Next
            Case 2           ' アドレス選択
                For i = ListBox1.Items.Count - 1 To 0 Step -1
                    If StMail(i).MAddress <> Content Then
                        ListBox1.Items.RemoveAt(i)
                    End If
                Next

        End Select

        ' Clearing and rereading restores the StMail/ListBox1 pairing and recomputes the address
        ' list and date range from the remaining files.
        ListBox2.Items.Clear()

        Call Yomitori()

    End Sub
    '交信期間指定とファイル並び換え
    '2008.2.14
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim i As Integer
        Dim datedisplay() As Date
        Dim stringdisplay() As String

        Dim ll As Integer

        With ListBox1
            ' Filtering first also rebuilds StMail, so the arrays below are filled from records
            ' that match the current list.
            Call SakuZyo(1, " ")
            ReDim datedisplay(.Items.Count - 1)
            ReDim stringdisplay(.Items.Count - 1)

            ' The last index is saved before the list is cleared below.
            ll = .Items.Count - 1
            For i = 0 To .Items.Count - 1
                datedisplay(i) = CDate(StMail(i).MDate)
                stringdisplay(i) = StMail(i).MName
            Next

            ' Sorts the dates ascending and moves each file name along with its date.
            Array.Sort(datedisplay, stringdisplay)

            .Items.Clear()
            For i = 0 To ll
                .Items.Add(stringdisplay(i))
            Next

        End With

        ' Rereading puts StMail in the new sorted order, which Button3_Click depends on.
        Call Yomitori()

        Button3.Enabled = True

    End Sub
    '相手と自分の交信メール表示関数
    '2008.2.14
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        '2008.2.29
        On Error GoTo err

        Dim i As Integer
        Dim JusinMailHyouzi As String
        Dim HonbunMoji As String    'メール本文
        Dim GyouCount As Integer
        Dim l As Integer
        Dim g As Integer

        '送受信者の名前チェック
        If RichTextBox1.Text = "" Or RichTextBox2.Text = "" Then
            MsgBox("送信者の名前（記号）、受信者の名前（記号）を入力してください。")
            Exit Sub
        End If

        'フォームの新規作成
        If frmForm Is Nothing OrElse frmForm.IsDisposed Then
            frmForm = New Form3
        End If

        frmForm.Show()

        'RichTextBox内の文字をクリア
        frmForm.RichTextBoxPrintCtrl1.Clear()

        'テキストボックスの長さを比較
        If RichTextBox1.TextLength >= RichTextBox2.TextLength Then
            g = RichTextBox1.TextLength
        Else
            g = RichTextBox2.TextLength
        End If

        For i = 0 To ListBox1.Items.Count - 1

            HonbunMoji = StMail(i).MHonbun  '一件分のメール本文

            '改行箇所探して、空白挿入
            Do
                ' Inserts g+1 spaces after each LF. The last pass finds none (l = -1) and inserts
                ' at position 0, then resets GyouCount to 0 for the next mail. Example: g = 3,
                ' "ab" LF "cd" becomes four spaces, "ab", LF, four spaces, "cd".
                l = HonbunMoji.IndexOf(vbLf, GyouCount) 'Chr(10)は改行を表す

                HonbunMoji = HonbunMoji.Insert(l + 1, Space(g + 1))  'lの次位置にスペース挿入

                GyouCount = l + 1
            Loop Until l = -1   '改行検出不能までループ

            HonbunMoji = HonbunMoji & Chr(13) & Chr(10)   '改行追加
            ' Each entry is the date line, then the indented body followed by CRLF.
            JusinMailHyouzi = StMail(i).MDate & Chr(13) & Chr(10) & Space(g) & HonbunMoji

            ' A record whose MToFrom was never set matches neither case, so no name is inserted
            ' for it.
            Select Case StMail(i).MToFrom
                Case "From"
                    '名前の表示

                    '最後にカーソルを置く
                    frmForm.RichTextBoxPrintCtrl1.Select(frmForm.RichTextBoxPrintCtrl1.TextLength, 0)
                    frmForm.RichTextBoxPrintCtrl1.SelectedRtf = RichTextBox1.Rtf  '送信者名記号

                Case "To"

                    '最後にカーソルを置く
                    frmForm.RichTextBoxPrintCtrl1.Select(frmForm.RichTextBoxPrintCtrl1.TextLength, 0)
                    frmForm.RichTextBoxPrintCtrl1.SelectedRtf = RichTextBox2.Rtf  '受信者名記号

            End Select

            'メール表示
            'AppendText方で末尾に追加
            frmForm.RichTextBoxPrintCtrl1.AppendText(Space(g) & JusinMailHyouzi)

        Next


        Exit Sub

err:
        MessageBox.Show(Err.Description, "Error")

    End Sub
    '2008.2.14
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Writes AppSettings as XML to FileConfg; FileMode.Create overwrites any earlier file.
        Dim serializer As XmlSerializer
        Dim fs As FileStream

        serializer = New XmlSerializer(GetType(Settings))
        fs = New FileStream(FileConfg, FileMode.Create)

        serializer.Serialize(fs, AppSettings)
        fs.Close()

    End Sub
    '2008.2.14
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing the display form together with the main form.
        frmForm.Close()
    End Sub
    '2008.2.23
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo err

        Dim f1 As New Form1
        Dim f2 As New Form2
        Dim strlast As String
        Dim strkakuchou As String
        Dim ConfigDate As Date
        Dim strconfig As String
        Dim strgg As String

        '追加2008，2，29
        strgg = "C:\Documents and Settings"
        strkakuchou = "\Keitaimailkousin_ver1.1.config"
        ' FileConfg is set first so the settings load below and the save in FormClosed use this
        ' path.
        FileConfg = strgg & strkakuchou

        ' The first line of strfile is kept in strlast and the last non-empty read line in
        ' strconfig.
        If IO.File.Exists(strfile) = True Then

            Dim file1 As New StreamReader(strfile, System.Text.Encoding.Default)
            Dim aa As String = file1.ReadLine()
            strlast = aa

            Do While aa IsNot Nothing
                strconfig = aa
                aa = file1.ReadLine()
            Loop

            file1.Close()

            '読み込み終わり

            '認証済みのときconfigを認証元として扱う
            If strconfig = strpass Then GoTo 5

            If IO.File.Exists(FileConfg) = True Then
                '認証されていない
                dt2 = Date.FromOADate(strlast)

                ConfigDate = System.IO.File.GetCreationTime(FileConfg)
                If DateDiff(DateInterval.Day, ConfigDate, dt2, _
                                    Microsoft.VisualBasic.FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) > 1 Then
                    '一日以上経過
                    GoTo 10
                End If
                f2.ShowDialog()
            Else
                GoTo 10
            End If

        Else
            'strfileの存在チェック
            If Not IO.File.Exists(FileConfg) Then
                '最初の作動
                '初めてプログラム開始
                'ファイルを作る処理
                Dim objFileStream As System.IO.FileStream = System.IO.File.OpenWrite(strfile)
                System.IO.File.SetAttributes(strfile, IO.FileAttributes.Normal)
                Dim objStreamWriter As New System.IO.StreamWriter(objFileStream)
                Dim dt As Date = Now()
                dt2 = Now()
                objStreamWriter.WriteLine(dt.ToOADate())
                'ストリームの書込バッファ(メモリ)に書込
                objStreamWriter.Flush()
                'オブジェクトを閉じる
                objFileStream.Close()
                'ダイアログを開く
                f2.ShowDialog()
            Else
                '認証する前にエラー処理をする
                GoTo 10
            End If

        End If
5:
        'Form2でパスワードが一致している、もしくは認証されたとき
        If flagpw = False Then
            MessageBox.Show("プログラムを開始します", "確認")
            Me.Show()

            Dim serializer As XmlSerializer
            Dim fs As FileStream


            serializer = New XmlSerializer(GetType(Settings))
            ' FileMode.Open throws if the settings file is missing, which lands in err.
            fs = New FileStream(FileConfg, FileMode.Open)
            AppSettings = DirectCast(serializer.Deserialize(fs), Settings)

            fs.Close()

            TextBox1.Text = AppSettings.Kakutyo
            TextBox2.Text = AppSettings.MyAddress

        Else
            'メインフォームを開かない
        End If

        Exit Sub

err:
        MessageBox.Show(Err.Description, "Error")

10:      '追加 2008,2,29
        '脱獄者対策
        Dim num As String
        ' A matching key is appended to strfile so that the next start sees it as the last line;
        ' anything else ends the program.
        num = InputBox("エラーが発生したため、ご試用できません。ご不明な点はお問い合わせください。ライセンスキーをお持ちでしたら入力して下さい。" _
                       , "エラー処理", "")

        If num = strpass Then
            MessageBox.Show("認証しました", "確認")
            Dim objFileStream As System.IO.FileStream = System.IO.File.OpenWrite(strfile)
            Dim objStreamWriter As New System.IO.StreamWriter(objFileStream)
            ' OpenWrite positions at the start of the file, so seeking to the end keeps the stored
            ' first-run date on line one.
            objStreamWriter.BaseStream.Seek(0, SeekOrigin.End)
            objStreamWriter.WriteLine(strpass)
            objStreamWriter.Flush()
            objStreamWriter.Close()
            objFileStream.Close()
            Me.Show()
        Else
            MessageBox.Show("正しいパスワードを入力してください", "エラー")
            End

        End If

    End Sub
    '自分の名前（記号）の設定
    '2008.2.14
    Private Sub RichTextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseUp

        ' Right click opens a font dialog whose choice applies only to the selected text, so the
        ' name's RTF may mix formats; sizes are limited to 8 through 18. RichTextBox2_MouseUp does
        ' the same for the other name.
        With e
            Select Case .Button
                Case MouseButtons.Right

                    Dim fontDlg As New FontDialog()

                    With fontDlg
                        .ShowColor = True                   'フォントの設定が可能にする
                        .MinSize = 8                        'フォントの最小の大きさ
                        .MaxSize = 18                       'フォントの最大の大きさ
                        .Font = RichTextBox1.Font           '編集しているテキストボックスのフォント
                        .Color = RichTextBox1.ForeColor     '文字色を設定

                        If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            RichTextBox1.SelectionFont = .Font          'フォントが選択されたとき、変更
                            RichTextBox1.SelectionColor = .Color        '文字色を変更
                        End If
                    End With
            End Select
        End With

    End Sub
    '相手の名前（記号）の設定
    '2008.2.14
    Private Sub RichTextBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox2.MouseUp
        With e
            Select Case .Button
                Case MouseButtons.Right

                    Dim fontDlg As New FontDialog()

                    With fontDlg
                        .ShowColor = True                   'フォントの設定が可能にする
                        .MinSize = 8                        'フォントの最小の大きさ
                        .MaxSize = 18                       'フォントの最大の大きさ
                        .Font = RichTextBox2.Font           '編集しているテキストボックスのフォント
                        .Color = RichTextBox2.ForeColor     '文字色を設定

                        If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            RichTextBox2.SelectionFont = .Font          'フォントが選択されたとき、変更
                            RichTextBox2.SelectionColor = .Color        '文字色を変更
                        End If
                    End With
            End Select
        End With
    End Sub
    '終了ボタン
    '2008.2.7
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    '2008.3.14
    Private Sub 設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定ToolStripMenuItem.Click
        ' Form4 is shown modally, so the main form waits until it closes.
        Dim Dia4 As New Form4
        Dia4.ShowDialog()

    End Sub
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fbd As New FolderBrowserDialog()

        fbd.SelectedPath = "c:\VBDotNet\"
        '新しいフォルダボタンを非表示にする
        fbd.ShowNewFolderButton = False
        'コメントを設定する
        fbd.Description = "下記から希望のプログラムのフォルダを選択して下さい。"

        'ダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたパスを表示する
            MessageBox.Show(fbd.SelectedPath + " を選択しました")
        End If
    End Sub
    '2008.3.14
    Private Sub Button5_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Close raises FormClosing and FormClosed, which save the settings, before End stops the
        ' process.
        Me.Close()
        End
    End Sub
End Class
