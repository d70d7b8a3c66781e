''' <summary>
''' The rules that RedemptionButton rests on: its MouseState shades and where its text goes.
''' </summary>
Public Class ThemeTests

    Private Shared Function Shade(Button As RedemptionButton) As Integer
        Using Shot As Bitmap = Snapshot(Button)
            Return Shot.GetPixel(3, 3).ToArgb()
        End Using
    End Function

    <Fact>
    Public Sub ButtonShadeFollowsThePointer()
        Using Button As New RedemptionButton With {.Size = New Size(120, 38)}
            Dim Idle As Integer = Shade(Button)
            Send(Button, WM_MOUSE_ENTER)
            Dim Over As Integer = Shade(Button)
            Send(Button, WM_LBUTTONDOWN, 5, 5, MK_LBUTTON)
            Dim Down As Integer = Shade(Button)
            Assert.Equal(3, {Idle, Over, Down}.Distinct().Count())
            Send(Button, WM_LBUTTONUP, 5, 5)
            Assert.Equal(Over, Shade(Button))
            Send(Button, WM_MOUSELEAVE)
            Assert.Equal(Idle, Shade(Button))
        End Using
    End Sub

    <Fact>
    Public Sub ButtonTextFollowsTextAlign()
        Dim Lefts As New List(Of Integer)
        For Each Align As RedemptionButton.HorizontalAlignment In {RedemptionButton.HorizontalAlignment.Left, RedemptionButton.HorizontalAlignment.Center, RedemptionButton.HorizontalAlignment.Right}
            Using Button As New RedemptionButton With {.Size = New Size(120, 38), .Text = "Go", .ForeColor = Color.White, .TextAlign = Align}, Shot As Bitmap = Snapshot(Button)
                Lefts.Add(Enumerable.Range(0, 120).First(Function(X) Enumerable.Range(0, 38).Any(Function(Y) Shot.GetPixel(X, Y).R > 200)))
            End Using
        Next
        Assert.True(Lefts(0) < 20 AndAlso Math.Abs(Lefts(1) - 50) < 15 AndAlso Lefts(2) > 80, String.Join(",", Lefts))
    End Sub
End Class

''' <summary>
''' What a pointer or key does to a control, as Mono's X11 driver hands it on, and what the control draws.
''' </summary>
Public Module Messages
    Public Const WM_CHAR As Integer = &H102
    Public Const WM_MOUSEMOVE As Integer = &H200
    Public Const WM_LBUTTONDOWN As Integer = &H201
    Public Const WM_LBUTTONUP As Integer = &H202
    Public Const WM_MOUSELEAVE As Integer = &H2A3
    Public Const WM_MOUSE_ENTER As Integer = &H401
    Public Const MK_LBUTTON As Integer = 1

    Public Sub Send(Target As Control, Msg As Integer, Optional X As Integer = 0, Optional Y As Integer = 0, Optional WParam As Integer = 0)
        Dim M As Message = Message.Create(Target.Handle, Msg, New IntPtr(WParam), New IntPtr((Y << 16) Or X))
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {M})
    End Sub

    Public Sub Click(Target As Control)
        Send(Target, WM_LBUTTONDOWN, 5, 5, MK_LBUTTON)
        Send(Target, WM_LBUTTONUP, 5, 5)
    End Sub

    ''' <summary>
    ''' Clicks Target and returns what the message box said; a timer started before the click closes it.
    ''' </summary>
    Public Function Prompt(Target As Control) As String
        Dim Said As String = Nothing
        Using Watch As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler Watch.Tick, Sub()
                                       For Each Open As Form In Application.OpenForms
                                           If Open.GetType().Name = "MessageBoxForm" Then
                                               Said = CStr(Open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Open))
                                               Open.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            Watch.Start()
            Click(Target)
        End Using
        Return Said
    End Function

    Public Function Snapshot(Target As Control) As Bitmap
        Dim Shot As New Bitmap(Target.Width, Target.Height)
        Target.DrawToBitmap(Shot, New Rectangle(Point.Empty, Target.Size))
        Return Shot
    End Function
End Module
