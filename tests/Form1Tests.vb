Imports System.Reflection
Imports Xunit

'Each test shows the main form as My.Application makes it at the start, and drives it through its own events.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' These flags reach the protected and private instance members the tests drive:
    ''' OnCreateMainForm, MainForm, OnKeyPress, OnTick, the lato and alto fields and the Timer1
    ''' property.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly form As Form

    Public Sub New()
        ' Rebuilds the main form the way the generated application object does at startup. It
        ' creates that object by type name, runs OnCreateMainForm and reads MainForm; xUnit makes
        ' a new instance per test, so each test gets a fresh form.
        Dim appType As Type = GetType(WindowsApplication1.Form1).Assembly.GetType("WindowsApplication1.My.MyApplication")
        Dim app As Object = Activator.CreateInstance(appType)
        appType.GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        form = appType.GetProperty("MainForm", Hidden).GetValue(app)
        ' Showing the form makes it Visible, which the first test checks.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Item(name As String) As Control
        ' Looks the control up by Name among the form's direct controls only.
        Return form.Controls(name)
    End Function

    Private Sub Press(key As Char)
        ' Raises the form's KeyPress event as if the key were typed, without the form needing
        ' focus.
        GetType(Form).GetMethod("OnKeyPress", Hidden).Invoke(form, {New KeyPressEventArgs(key)})
    End Sub

    'Places the ball with its step (lato, alto) and lets Timer1 tick once
    Private Sub Tick(left As Integer, top As Integer, lato As Integer, alto As Integer)
        Item("pelota").Location = New Point(left, top)
        form.GetType().GetField("lato", Hidden).SetValue(form, lato)
        form.GetType().GetField("alto", Hidden).SetValue(form, alto)
        Dim timer As Timer = form.GetType().GetProperty("Timer1", Hidden).GetValue(form)
        ' OnTick raises Timer1's Tick event once, so the form's handler runs with the placed ball
        ' and step.
        GetType(Timer).GetMethod("OnTick", Hidden).Invoke(timer, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub OpensAsPongWithBothScoresAtZero()
        Assert.Equal("Pong", form.Text)
        Assert.True(form.Visible)
        Assert.Equal("0", Item("Label1").Text)
        Assert.Equal("0", Item("Label2").Text)
    End Sub

    <Fact>
    Public Sub WAndSMoveTheLeftPaddle()
        Press("W"c)
        ' Upper and lower case both work, and each press moves the paddle 8 pixels: W takes Top to
        ' 382 and s brings it back to 390.
        Assert.Equal(382, Item("g1").Top)
        Press("s"c)
        Assert.Equal(390, Item("g1").Top)
    End Sub

    <Fact>
    Public Sub OAndLMoveTheRightPaddle()
        Press("o"c)
        Assert.Equal(225, Item("g2").Top)
        Press("L"c)
        Assert.Equal(233, Item("g2").Top)
    End Sub

    <Fact>
    Public Sub PaddlesStopAt17And390()
        For Each name In {"g1", "g2"}
            ' Top is set directly, not through keys, so the form must pull the paddle back inside
            ' 17 to 390 on any move.
            Item(name).Top = 10
            Assert.Equal(17, Item(name).Top)
            Item(name).Top = 400
            Assert.Equal(390, Item(name).Top)
        Next
    End Sub

    <Fact>
    Public Sub ATickMovesTheBall()
        Tick(400, 200, 3, 2)
        ' One tick adds the step: (400,200) + (3,2) = (403,202).
        Assert.Equal(New Point(403, 202), Item("pelota").Location)
    End Sub

    <Fact>
    Public Sub BallTurnsAtTopAndBottomWalls()
        Tick(400, 10, 3, -4)
        ' From top 10 with alto -4, the ball ends at 14, so the vertical step is reversed before
        ' the move.
        Assert.Equal(New Point(403, 14), Item("pelota").Location)
        Tick(400, 475, 3, 4)
        Assert.Equal(New Point(403, 471), Item("pelota").Location)
    End Sub

    <Fact>
    Public Sub BallTurnsAtEachPaddleWhereItIsDrawn()
        Dim g1 As Control = Item("g1"), g2 As Control = Item("g2")
        Tick(g1.Right, g1.Top, -3, 0)
        ' A ball touching g1's right edge while moving left by 3 ends 3 pixels to the right, so
        ' the horizontal step is reversed.
        Assert.Equal(g1.Right + 3, Item("pelota").Left)
        Tick(g2.Left - 10, g2.Top, 3, 0)
        Assert.Equal(g2.Left - 13, Item("pelota").Left)
    End Sub

    <Fact>
    Public Sub BallPastASideScoresForTheOtherPlayerAndGoesBackToTheMiddle()
        Tick(10, 200, -3, 2)
        Assert.Equal("1", Item("Label2").Text)
        Assert.Equal("0", Item("Label1").Text)
        ' Expected (397,202) is the middle (400,200) moved by one step (-3,2).
        Assert.Equal(New Point(397, 202), Item("pelota").Location)
        Tick(830, 200, 3, 2)
        Assert.Equal("1", Item("Label1").Text)
        Assert.Equal(New Point(403, 202), Item("pelota").Location)
    End Sub
End Class
