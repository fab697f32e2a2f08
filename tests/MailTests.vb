''' <summary>
''' Checks Form1's mail reading, partner and period filters, right-click deletion and record window
''' against a temporary folder of mail files. Each test gets its own instance, so the constructor
''' writes a new folder and the fields name its files. ReadFolder shows a Form1 and runs the two
''' private steps Button1 takes after its folder dialog, and fails if any message box appears. The
''' tests then drive buttons, pickers and list selections and read the lists and labels back. A test
''' that changes the shared AppSettings.Number restores it in a Finally.
''' </summary>
Public Class MailTests

    Private Const Own As String = "me@example.jp"
    ''' <summary>
    ''' Each test instance gets a new random folder, so no test sees files that another test wrote.
    ''' </summary>
    Private ReadOnly folder As String = NewFolder()
    Private ReadOnly first As String = Path.Combine(folder, "a.VMG")
    Private ReadOnly second As String = Path.Combine(folder, "c.VMG")
    Private ReadOnly sent As String = Path.Combine(folder, "sub", "b.VMG")

    ' Two partners, a sent mail in a subfolder (listed last, dated between the others), and a file
    ' with another extension.
    Public Sub New()
        WriteMail(first, "Mon, 11 Feb 2008 10:20:30 +0900", "partner1@example.com", "first", Own)
        WriteMail(second, "Wed, 13 Feb 2008 09:00:00 +0900", "partner2@example.com", "third", Own)
        WriteMail(sent, "Tue, 12 Feb 2008 08:00:00 +0900", Own, "second", "partner2@example.com")
        ' d.txt has a partner of its own, so partner3's absence from ListBox2 shows that files
        ' without the TextBox1 extension "VMG" are skipped.
        WriteMail(Path.Combine(folder, "d.txt"), "Tue, 12 Feb 2008 08:00:00 +0900", "partner3@example.com", "fourth", Own)
    End Sub

    ' What Button1 does once the folder dialog has answered; returns the captions of its messages.
    Private Function Read(ByVal f As Form1) As List(Of String)
        Return Messages(DialogResult.OK, Sub()
                                             ' GetAllFiles collects the folder's files before
                                             ' Yomitori parses them. Answering OK closes any
                                             ' message box so the call cannot hang.
                                             CallPrivate(f, "GetAllFiles", folder)
                                             CallPrivate(f, "Yomitori")
                                         End Sub)
    End Function

    Private Function ReadFolder() As Form1
        Dim f As Form1 = ShownForm1(Own)
        ' A clean read shows no message box, so any caption fails the test here.
        Assert.Empty(Read(f))
        Return f
    End Function

    Private Function Items(ByVal list As ListBox) As List(Of String)
        Return list.Items.Cast(Of String)().ToList()
    End Function

    <Fact>
    Public Sub ReadingAFolderListsItsMailsPartnersAndPeriod()
        Dim f As Form1 = ReadFolder()
        ' This test does not fix the list order, so both sides are sorted. Finding sub/b.VMG shows
        ' that subfolders are searched.
        Assert.Equal({first, second, sent}.OrderBy(Function(s) s), Items(f.ListBox1).OrderBy(Function(s) s))
        Assert.Equal({"partner1@example.com", "partner2@example.com"}, Items(f.ListBox2).OrderBy(Function(s) s))
        ' Label5 and Label7 hold the earliest and latest dates, 11 Feb 10:20:30 and 13 Feb 09:00.
        ' They are formatted by CStr in the current culture, with the clock time as written and
        ' the +0900 offset playing no part.
        Assert.Equal(CStr(#2/11/2008 10:20:30 AM#), f.Label5.Text)
        Assert.Equal(CStr(#2/13/2008 9:00:00 AM#), f.Label7.Text)
    End Sub

    <Fact>
    Public Sub WithAuASentMailsPartnerIsTheSecondTo()
        File.Delete(first)
        File.Delete(second)
        ' The sent mail now has an empty From and two To lines. With Number 1, only the second To,
        ' partner2, may become the partner.
        WriteMail(sent, "Wed, 13 Feb 2008 09:00:00 +0900", "", "second", "first-to@example.com", "partner2@example.com")
        AppSettings.Number = 1
        Try
            Assert.Equal({"partner2@example.com"}, Items(ReadFolder().ListBox2))
        Finally
            ' AppSettings is shared and tests run one at a time, so resetting here keeps the other
            ' tests on Number 0.
            AppSettings.Number = 0
        End Try
    End Sub

    <Fact>
    Public Sub PartnerFilterKeepsThatPartnersFiles()
        Dim f As Form1 = ReadFolder()
        f.ListBox2.SelectedItem = "partner2@example.com"
        f.Button2.PerformClick()
        ' c.VMG is from partner2 and sub/b.VMG is sent to partner2, so both stay, while a.VMG from
        ' partner1 goes.
        Assert.Equal({second, sent}.OrderBy(Function(s) s), Items(f.ListBox1).OrderBy(Function(s) s))
        Assert.Equal({"partner2@example.com"}, Items(f.ListBox2))
    End Sub

    <Fact>
    Public Sub PeriodFilterDropsOuterMailsAndSortsByDate()
        Dim f As Form1 = ReadFolder()
        ' Starting at noon on 11 Feb drops a.VMG, sent at 10:20:30 that day. The two mails left
        ' must come back in date order, 12 Feb before 13 Feb, so the list is compared unsorted.
        f.DateTimePicker1.Value = #2/11/2008 12:00:00 PM#
        f.DateTimePicker2.Value = #2/14/2008#
        f.Button4.PerformClick()
        Assert.Equal({sent, second}, Items(f.ListBox1))
        Assert.Equal(CStr(#2/12/2008 8:00:00 AM#), f.Label5.Text)
    End Sub

    <Fact>
    Public Sub RightClickDeleteRemovesTheFileAndRereadsPartnersAndPeriod()
        Dim f As Form1 = ReadFolder()
        f.ListBox1.SelectedItem = first
        ' Calling OnMouseUp with the right button raises the right click directly, and the
        ' confirmation box is answered Yes.
        Dim captions As List(Of String) = Messages(DialogResult.Yes, Sub() CallPrivate(f.ListBox1, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
        Assert.Equal({"メール詳細確認"}, captions)
        Assert.DoesNotContain(first, Items(f.ListBox1))
        Assert.Equal(2, f.ListBox1.Items.Count)
        ' With a.VMG gone, partner1 and its 11 Feb date vanish, which shows ListBox2 and Label5
        ' were rebuilt from the two remaining files.
        Assert.Equal({"partner2@example.com"}, Items(f.ListBox2))
        Assert.Equal(CStr(#2/12/2008 8:00:00 AM#), f.Label5.Text)
    End Sub

    <Fact>
    Public Sub AMailWithNoPartnerStopsTheReadWithItsMessage()
        ' An empty To line leaves the sent mail with no partner, which ends the read with one
        ' message box before Label5 is filled.
        WriteMail(sent, "Wed, 13 Feb 2008 09:00:00 +0900", Own, "second", "")
        Dim f As Form1 = ShownForm1(Own)
        Assert.Equal({"中断"}, Read(f))
        Assert.Equal("", f.Label5.Text)
    End Sub

    <Fact>
    Public Sub RecordShowsEachMailsNameDateAndBodyInListOrder()
        Dim f As Form1 = ReadFolder()
        f.RichTextBox1.Text = "Aite"
        f.RichTextBox2.Text = "Jibun"
        f.Button3.PerformClick()
        Dim record As Form3 = Application.OpenForms.OfType(Of Form3)().Single()
        ' Received mails carry the RichTextBox1 name and the sent mail the RichTextBox2 name.
        ' Dates appear as in the Date header, without weekday or offset.
        Dim expected As New Dictionary(Of String, String()) From {
            {first, {"Aite", "11 Feb 2008 10:20:30", "first"}},
            {second, {"Aite", "13 Feb 2008 09:00:00", "third"}},
            {sent, {"Jibun", "12 Feb 2008 08:00:00", "second"}}}
        ' Each part is searched for from just past the previous match, so the test fails if a
        ' name, date or body appears out of ListBox1 order.
        Dim text As String = record.RichTextBoxPrintCtrl1.Text
        Dim position As Integer = 0
        For Each name As String In Items(f.ListBox1)
            For Each part As String In expected(name)
                Dim found As Integer = text.IndexOf(part, position, StringComparison.Ordinal)
                Assert.True(found >= 0, part & " of " & name & " not after " & position & " in " & text)
                position = found + part.Length
            Next
        Next
        ' Closing the window keeps later tests' OpenForms lookup from finding it.
        record.Close()
    End Sub

    <Fact>
    Public Sub RecordWithANameLeftEmptyShowsTheMessageAndNoRecord()
        Dim f As Form1 = ReadFolder()
        f.RichTextBox1.Text = "Aite"
        ' With RichTextBox2 left empty, Button3 shows exactly one message box and opens no Form3.
        Assert.Single(Messages(DialogResult.OK, Sub() f.Button3.PerformClick()))
        Assert.Empty(Application.OpenForms.OfType(Of Form3)())
    End Sub
End Class
