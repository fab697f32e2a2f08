<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Helpers

    ''' <summary>Form1 as the user sees it after the start dialogs: shown, with Form1_Load not run.</summary>
    Function ShownForm1(ByVal ownAddress As String) As Form1
        Dim f As New Form1
        RemoveHandler f.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), f, "Form1_Load"), EventHandler)
        f.Show()
        f.TextBox1.Text = "VMG"
        f.TextBox2.Text = ownAddress
        Return f
    End Function

    ''' <summary>Runs a non-public method: a Private Sub that no control reaches past a modal dialog, or a control's own On... event raiser.</summary>
    Sub CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, args)
    End Sub

    ''' <summary>Runs action and answers each message box it shows; returns their captions.</summary>
    Function Messages(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms
                                   If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                                       captions.Add(box.Text)
                                       box.DialogResult = answer
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return captions
    End Function

    ''' <summary>Writes a mail in the layout Yomitori reads, CRLF lines.</summary>
    Sub WriteMail(ByVal mailPath As String, ByVal sent As String, ByVal from As String, ByVal body As String, ByVal ParamArray toAddresses() As String)
        Dim lines As New List(Of String) From {"BEGIN:VMSG", "BEGIN:VBODY", "Date: " & sent, "From: " & from}
        For Each address As String In toAddresses
            lines.Add("To: " & address)
        Next
        lines.AddRange({"Content-Transfer-Encoding: 8bit", "", body, "", "END:VBODY", "END:VMSG"})
        Directory.CreateDirectory(Path.GetDirectoryName(mailPath))
        File.WriteAllText(mailPath, String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
