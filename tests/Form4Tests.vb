<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program started as the README starts it; no other window of Form4 is open while it runs.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub ProgramOpensItsWindowAndKeepsRunning()
        Dim Start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SolreLio.exe") & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using Program As Process = Process.Start(Start)
            Try
                Dim Search As New ProcessStartInfo("timeout", "30 xdotool search --sync --onlyvisible --name ""BelnoVex Client""") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                Using Finder As Process = Process.Start(Search)
                    Finder.WaitForExit()
                    Assert.Equal(0, Finder.ExitCode)
                End Using
                Thread.Sleep(2000)
                Assert.False(Program.HasExited)
            Finally
                If Not Program.HasExited Then Program.Kill()
            End Try
            Assert.DoesNotContain("Exception", Program.StandardError.ReadToEnd())
        End Using
    End Sub
End Class

''' <summary>
''' Each job of Form4, driven through the window messages that Mono's X11 driver sends for a pointer or a key.
''' </summary>
Public Class Form4Tests
    Implements IDisposable

    Private ReadOnly Window As New Form4

    Sub New()
        Window.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
    End Sub

    Private Function Find(Of T As Control)(Name As String) As T
        Return CType(Window.Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub EachRigButtonRefusesAnyToken()
        For Each Token As String In {"", "secret"}
            Find(Of RedemptionTextBox)("RedemptionTextBox1").Text = Token
            For Each Name As String In {"RedemptionButton1", "RedemptionButton2", "RedemptionButton3"}
                Assert.Equal("Token incorrect or invalid", Prompt(Find(Of Control)(Name)))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mono runs a URL as a program under the working directory first, so scripts there log what each label hands on.
    ''' </summary>
    <Fact>
    Public Sub EachProfitLabelHandsOnItsRigAddress()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim Log As String = Path.Combine(Folder, "log")
        Directory.CreateDirectory(Path.Combine(Folder, "https:/images.example/profit"))
        For Rig As Integer = 1 To 3
            File.WriteAllText(Path.Combine(Folder, "https:/images.example/profit/rig" & Rig & ".png"), "#!/bin/sh" & vbLf & "echo ""$0"" >> " & Log & vbLf)
        Next
        Process.Start("chmod", "-R +x " & Folder).WaitForExit()
        Dim Before As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Folder
        Try
            For Rig As Integer = 1 To 3
                Click(Find(Of Control)("RedemptionLabel" & (Rig + 1)))
                For Wait As Integer = 1 To 100
                    If File.Exists(Log) AndAlso File.ReadAllLines(Log).Length = Rig Then Exit For
                    Thread.Sleep(100)
                Next
                Assert.EndsWith("https://images.example/profit/rig" & Rig & ".png", File.ReadAllLines(Log)(Rig - 1))
            Next
        Finally
            Environment.CurrentDirectory = Before
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub TypedTokenIsKeptAndMasked()
        Dim Token As RedemptionTextBox = Find(Of RedemptionTextBox)("RedemptionTextBox1")
        Dim Box As TextBox = CType(Token.Controls(0), TextBox)
        For Each Key As Char In "s3cret"
            Send(Box, WM_CHAR, WParam:=AscW(Key))
        Next
        Assert.Equal("s3cret", Token.Text)
        Assert.NotEqual(ChrW(0), Box.PasswordChar)
    End Sub

    <Fact>
    Public Sub ListDrawsItsItemsAndAClickSelectsOne()
        Dim List As RedemptionListBox = Find(Of RedemptionListBox)("RedemptionListBox1")
        Dim Row As Integer = List.ItemHeight
        Assert.Equal(19, List.Items.Count)
        Send(List, WM_LBUTTONDOWN, 20, Row * 2 + Row \ 2, MK_LBUTTON)
        Send(List, WM_LBUTTONUP, 20, Row * 2 + Row \ 2)
        Assert.Equal(2, List.SelectedIndex)
        Using Shot As Bitmap = Snapshot(List)
            Assert.Equal(List.BackColor.ToArgb(), Shot.GetPixel(List.Width - 40, Row \ 2).ToArgb())
            Assert.NotEqual(List.BackColor.ToArgb(), Shot.GetPixel(List.Width - 40, Row * 2 + Row \ 2).ToArgb())
            Assert.True(Enumerable.Range(0, 100).Any(Function(X) Shot.GetPixel(X, Row \ 2).R > 200))
        End Using
    End Sub

    <Fact>
    Public Sub DraggingTheHeaderMovesTheWindowAndAPressBelowItDoesNot()
        Dim Frame As RedemptionForm = Find(Of RedemptionForm)("RedemptionForm1")
        Dim Start As Point = Window.Location
        Send(Frame, WM_LBUTTONDOWN, 100, 200, MK_LBUTTON)
        Send(Frame, WM_MOUSEMOVE, 130, 225, MK_LBUTTON)
        Send(Frame, WM_LBUTTONUP, 130, 225)
        Assert.Equal(Start, Window.Location)
        Send(Frame, WM_LBUTTONDOWN, 100, 10, MK_LBUTTON)
        Send(Frame, WM_MOUSEMOVE, 130, 25, MK_LBUTTON)
        Send(Frame, WM_LBUTTONUP, 130, 25)
        Send(Frame, WM_MOUSEMOVE, 160, 40)
        Assert.Equal(New Point(Start.X + 30, Start.Y + 15), Window.Location)
    End Sub
End Class
