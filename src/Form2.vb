' Shows a trial-period notice, or a license key prompt once the trial is over. Load sets flag from
' the days elapsed since dt2. Button1 either closes the form or checks the key and appends it to
' strfile. The Closed handler then either writes the default XML config or ends the application.
Option Explicit On

Imports System.IO
Imports System.Xml.Serialization

Public Class Form2
    ''' <summary>
    ''' True only while the key prompt is showing; if the form closes with it still True, the Closed
    ''' handler ends the application.
    ''' </summary>
    Private flag As Boolean

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo MyERR
        Dim Now_Date As Date        '現在の日付
        Dim TotalDay As Integer     '期限で許される日数
        Dim DayOfWeek As Integer
        Dim UsableDay As Integer   '使用可能日数
        TotalDay = 10
        Now_Date = Now()        '現在の時刻を取得する
        ' Whole days from dt2 to now: 3 elapsed days leave 7 usable, while 12 give -2 and the key
        ' prompt.
        DayOfWeek = DateDiff(DateInterval.Day, dt2, Now_Date)
        UsableDay = TotalDay - DayOfWeek
        ' If dt2 is later than now, UsableDay exceeds 10, so neither branch runs and flag stays
        ' False.
        If UsableDay >= 0 And UsableDay <= TotalDay Then
            Label1.Text = "携帯メール交信記録をご利用いただき、ありがとうございます。" & ControlChars.Lf & "試用期間は残り" & CStr(UsableDay) & "日です。試用期間が終わりますと、ライセンスキー入力画面に変わります。" & ControlChars.Lf & "なお、ライセンスキー入力前に再インストール、Fileの操作などを行いますと、利用できなくなりますのでご注意ください。"
            flag = False
        ElseIf UsableDay < 0 Then
            TextBox1.Visible = True
            Label1.Text = "携帯メール交信記録をご利用いただき、ありがとうございました。" & ControlChars.Lf & "試用期間が終了しました。" & ControlChars.Lf & "ご購入後、発行されたライセンスキーを下欄に入力してご使用願います。"
            Button1.Text = "ライセンスキー登録"
            flag = True
        End If
        Exit Sub
MyERR:
        MessageBox.Show(Err.Description, "Error")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If flag = False Then
            Me.Close()
        Else
            If TextBox1.Text = strpass Then
                ' flag is cleared before Me.Close so that the Closed handler does not end the
                ' application.
                flag = False
                MessageBox.Show("認証しました", "確認")
                Dim sw As StreamWriter
                Dim fs As FileStream
                fs = File.OpenWrite(strfile)
                sw = New StreamWriter(fs)
                ' OpenWrite does not truncate, so seeking to the end appends the key after any
                ' existing content.
                sw.BaseStream.Seek(0, SeekOrigin.End)
                sw.WriteLine(strpass)
                sw.Flush()
                sw.Close()
                fs.Close()
                Me.Close()
            Else
                flagpw = True
                MessageBox.Show("正しいパスワードを入力してください", "エラー")
                End
            End If
        End If
    End Sub

    Private Sub Form2_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If flag = False Then
            ' xmlファイルが存在しないとき
            If File.Exists(FileConfg) = False Then
                Dim fs As FileStream
                Dim serializer As XmlSerializer = New XmlSerializer(GetType(Settings))
                fs = New FileStream(FileConfg, FileMode.Create)

                ' シリアル化してXMLファイルに保存する
                serializer.Serialize(fs, AppSettings)

                ' 閉じる
                fs.Close()
            End If
        Else
            End
        End If

    End Sub
End Class
