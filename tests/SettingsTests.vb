''' <summary>
''' Checks that the carrier chosen in Form4, and the address and extension typed in Form1, reach the
''' XML settings file at FileConfg. FileConfg points at a new temporary folder for each test.
''' </summary>
Public Class SettingsTests

    Public Sub New()
        FileConfg = Path.Combine(NewFolder(), "Keitaimailkousin_ver1.1.config")
    End Sub

    Private Function Stored() As Settings
        Using fs As New FileStream(FileConfg, FileMode.Open)
            Return CType(New XmlSerializer(GetType(Settings)).Deserialize(fs), Settings)
        End Using
    End Function

    <Fact>
    Public Sub CarrierChosenInForm4IsStoredAndShownAgain()
        File.WriteAllText(FileConfg, "<Settings><Number>0</Number></Settings>")
        Dim dialog As New Form4
        dialog.Show()
        dialog.RadioButton13.PerformClick()
        dialog.Close()
        Assert.Equal(1, Stored().Number)

        ' Clearing AppSettings.Number before opening Form4 again makes the checked button depend
        ' on the stored file.
        AppSettings.Number = 0
        Dim again As New Form4
        again.Show()
        Assert.True(again.RadioButton13.Checked)
        again.Close()
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowStoresAddressAndExtensionTypedBeforeTheSettingsDialog()
        File.WriteAllText(FileConfg, "<Settings><Number>0</Number></Settings>")
        Dim f As Form1 = ShownForm1("me@example.jp")
        f.TextBox1.Text = "vmg"
        Dim dialog As New Form4
        dialog.Show()
        dialog.Close()
        f.Close()
        ' Both values come from Form1's text boxes when it closes, after Form4 has been opened and
        ' closed.
        Assert.Equal("me@example.jp", Stored().MyAddress)
        Assert.Equal("vmg", Stored().Kakutyo)
    End Sub
End Class
