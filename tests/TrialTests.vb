Public Class TrialTests

    ' Form2 is shown, never closed: its Closed handler ends the process when no key was given.
    Private Function StartForm2(ByVal daysBack As Integer) As Form2
        dt2 = Now.AddDays(-daysBack)
        Dim f As New Form2
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub ThreeDaysIntoTheTrialLeavesSevenDaysAndTheTrialButton()
        Dim f As Form2 = StartForm2(3)
        Assert.Contains("試用期間は残り7日です", f.Label1.Text)
        Assert.Equal("御試用", f.Button1.Text)
        Assert.False(f.TextBox1.Visible)
    End Sub

    <Fact>
    Public Sub ElevenDaysAfterTheStartAsksForTheKey()
        Dim f As Form2 = StartForm2(11)
        Assert.Contains("試用期間が終了しました", f.Label1.Text)
        Assert.Equal("ライセンスキー登録", f.Button1.Text)
        Assert.True(f.TextBox1.Visible)
    End Sub
End Class
