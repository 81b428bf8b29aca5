' W7TIC's jobs, through the Main form as My.Application loads it, on the stand-ins of stubs/ in the
' system directory. Environment.SystemDirectory is empty under Mono, so Main works in the root folder.
Public Class MainTests
    Implements IDisposable

    Private Const WD As String = "/", PD As String = WD & "W7TIC/"
    Private ReadOnly DLLs As String() = {"SndVolSSO.dll", "pnidui.dll", "ActionCenter.dll"}
    Private Form As W7TIC.Main

    ' Each test starts from fresh stand-in DLLs, with no W7TIC folder and no backups.
    Public Sub New()
        If Directory.Exists(PD) Then Directory.Delete(PD, True)
        For Each DLL In DLLs
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DLL), WD & DLL, True)
            File.Delete(WD & DLL & ".bak")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
    End Sub

    <Fact>
    Public Sub StartShowsEachItemsOwnIconAndBacksUpOnce()
        Show()
        Assert.Equal(53, Form.lvItems.Items.Count)
        For Each Item As ListViewItem In Form.lvItems.Items
            Assert.Equal(GroupColor(Item.Group.Name, Item.ToolTipText), Preview(Item))
        Next
        For Each DLL In DLLs
            Assert.Equal(File.ReadAllBytes(WD & DLL), File.ReadAllBytes(WD & DLL & ".bak"))
            Assert.Equal(File.ReadAllBytes(WD & DLL), File.ReadAllBytes(PD & DLL))
        Next
        Assert.Equal(W7TIC.My.Resources.RH, File.ReadAllBytes(PD & "exe.exe"))

        Form.Dispose()
        Dim Original = File.ReadAllBytes(WD & DLLs(0))
        File.AppendAllText(WD & DLLs(0), "changed")
        Show()
        Assert.Equal(Original, File.ReadAllBytes(WD & DLLs(0) & ".bak"))
        Assert.Equal(File.ReadAllBytes(WD & DLLs(0)), File.ReadAllBytes(PD & DLLs(0)))
    End Sub

    <Fact>
    Public Sub ChangeWithNothingSelectedAsksForAnIcon()
        Show()
        Dim Texts As New List(Of Object)
        ' Mono's message box is a form that keeps its text in a field of its own.
        WhenDialog(Sub(Dialog)
                       For Each Field In Dialog.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                           Texts.Add(Field.GetValue(Dialog))
                       Next
                       Dialog.Close()
                   End Sub)
        Form.bChangeSelectedIcon.PerformClick()
        Assert.Contains("Please select an icon to change!", Texts)
        Assert.False(File.Exists(PD & "bat.bat"))
    End Sub

    <Fact>
    Public Sub ChangePutsTheChosenIconIntoTheItemsDLL()
        Dim Chosen = Extract("SndVolSSO.dll", "120"), Wanted = IconColor(Chosen)
        Show()
        Dim Item = Form.lvItems.Items(20)
        Assert.Equal({"pnidui.dll", "3021"}, {Item.Group.Name, Item.ToolTipText})
        Item.Selected = True
        WhenDialog(Sub(Dialog)
                       Dialog.ActiveControl.Text = Chosen
                       CType(Dialog.AcceptButton, Button).PerformClick()
                   End Sub)
        Form.bChangeSelectedIcon.PerformClick()
        Dim Script = File.ReadAllText(PD & "bat.bat")
        Assert.Contains("pnidui.dll", Script)
        Assert.Contains("3021", Script)
        Assert.Equal(File.ReadAllBytes(Chosen), File.ReadAllBytes(PD & "ico.ico"))
        Assert.Equal(Wanted, Preview(Item))
        Assert.True(Until(Function() GroupColor("pnidui.dll", "3021") = Wanted), "icon group 3021 of pnidui.dll was not changed")
    End Sub

    <Fact>
    Public Sub RestorePutsTheBackupsBack()
        Show()
        ' Each system DLL and its working copy changed, as a change script leaves them.
        For Each DLL In DLLs
            File.AppendAllText(WD & DLL, "changed")
            File.AppendAllText(PD & DLL, "changed")
        Next
        Form.bRestoreOriginalIcons.PerformClick()
        Assert.True(Until(Function() DLLs.All(Function(DLL) File.ReadAllBytes(WD & DLL).SequenceEqual(File.ReadAllBytes(WD & DLL & ".bak")))), "the system DLLs were not restored")
        ' A later change starts from the working copy, so it must not bring the old changes back.
        Assert.True(Until(Function() DLLs.All(Function(DLL) File.ReadAllBytes(PD & DLL).SequenceEqual(File.ReadAllBytes(WD & DLL & ".bak")))), "the working copies were not restored")
    End Sub

    <Fact>
    Public Sub DeveloperLinkOpensTheSite()
        Dim Given = Path.GetTempFileName(), Browser = Path.GetTempFileName()
        File.WriteAllText(Browser, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Given & vbLf)
        Process.Start("chmod", "+x " & Browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", Browser)
        Show()
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.lllDev, {New LinkLabelLinkClickedEventArgs(Form.lllDev.Links(0))})
        Assert.True(Until(Function() File.ReadAllText(Given).Trim() = "http://www.devsite.example/"), "the browser was not given the site")
    End Sub

    ' Shows a new Main, as My.Application shows its main form, which runs Main_Load.
    Private Sub Show()
        Form = New W7TIC.Main
        Form.Show()
        Application.DoEvents()
    End Sub

    ' Answers the next modal dialog from a timer, as a user would.
    Private Sub WhenDialog(Answer As Action(Of Form))
        Dim Timer As New Timer With {.Interval = 100}
        AddHandler Timer.Tick, Sub()
                                   Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(Open) Open IsNot Form)
                                   If Dialog Is Nothing Then Return
                                   Timer.Stop()
                                   Answer(Dialog)
                               End Sub
        Timer.Start()
    End Sub

    ' Polls for what a script does, two minutes at the most: Wine makes its prefix on first use.
    Private Function Until(Done As Func(Of Boolean)) As Boolean
        Dim Limit = DateTime.Now.AddMinutes(2)
        Do
            Application.DoEvents()
            Try
                If Done() Then Return True
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ArgumentException
                ' a DLL that the script is still copying
            End Try
            Threading.Thread.Sleep(200)
        Loop While DateTime.Now < Limit
        Return False
    End Function

    ' Icon group ID of a system DLL, written out as an .ico file by icoutils' wrestool.
    Private Function Extract(DLL As String, ID As String) As String
        Dim Ico = Path.GetTempFileName()
        Process.Start("wrestool", "-x --type=14 --name=" & ID & " -o " & Ico & " " & WD & DLL).WaitForExit()
        Return Ico
    End Function

    Private Function GroupColor(DLL As String, ID As String) As Integer
        Dim Ico = Extract(DLL, ID)
        Try
            Return IconColor(Ico)
        Finally
            File.Delete(Ico)
        End Try
    End Function

    ' The placeholder icons are of one colour each: the colour at the middle tells them apart.
    Private Function IconColor(Ico As String) As Integer
        Using Icon As New Icon(Ico, 32, 32)
            Return Icon.ToBitmap().GetPixel(16, 16).ToArgb()
        End Using
    End Function

    Private Function Preview(Item As ListViewItem) As Integer
        Return CType(Form.lvItems.LargeImageList.Images(Item.ImageIndex), Bitmap).GetPixel(16, 16).ToArgb()
    End Function
End Class
