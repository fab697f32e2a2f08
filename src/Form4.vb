' Lets the user pick one of two integer choices for the shared AppSettings.Number with two radio
' buttons, and keeps it in the XML file named by FileConfg. Loading copies Number from that file
' and checks the matching button. Each button change writes its value into Number. Closing
' serializes all of AppSettings back over the file.
Imports System
Imports System.IO
Imports System.Xml.Serialization

Public Class Form4

    ''' <summary>
    ''' FileMode.Create truncates an existing file, so the file then holds only what AppSettings
    ''' serializes now.
    ''' </summary>
    Private Sub Form4_Closed(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Closed

        'XmlSerializerオブジェクトを作成
        'オブジェクトの型を指定する
        Dim serializer As New _
            XmlSerializer(GetType(Settings))

        'ファイルを開く
        Dim fs As New FileStream(FileConfg, FileMode.Create)

        'シリアル化し、XMLファイルに保存する
        serializer.Serialize(fs, AppSettings)

        'ファイルを閉じる
        fs.Close()

    End Sub

    Private Sub Form4_Load(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load


        Dim serializer As New _
            XmlSerializer(GetType(Settings))

        'ファイルを開く
        Dim fs As New FileStream(FileConfg, FileMode.Open)

        ' The Try begins after the open, so a missing FileConfg file throws out of Load before any
        ' Close is needed.
        Try
            'XMLファイルから読み込み、逆シリアル化する
            ' Only the carrier is taken, so an address or extension typed since the last save is kept.
            AppSettings.Number = _
                CType(serializer.Deserialize(fs), Settings).Number
        Finally
            'ファイルを閉じる
            fs.Close()
        End Try

        ' Values other than 0 or 1 leave both buttons as designed.
        If AppSettings.Number = 0 Then
            Me.RadioButton12.Checked = True
        ElseIf AppSettings.Number = 1 Then
            Me.RadioButton13.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' This runs on any checked-state change, including unchecking, and assigns 0 either way.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        AppSettings.Number = 0
    End Sub

    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        AppSettings.Number = 1
    End Sub
End Class
