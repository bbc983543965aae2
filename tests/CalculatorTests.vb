<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real Calculator form as a user does: buttons by name, the unit boxes, and keys
''' raised on the form as its key events (Xvfb has no window manager to make the form active).
''' </summary>
Public Class CalculatorTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so every test gets its own form,
    ''' shown by the constructor and closed by Dispose.
    ''' </summary>
    Private ReadOnly form As New Calculator()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Each name is looked up among the form's top-level controls. A missing name gives Nothing, so
    ''' PerformClick throws NullReferenceException.
    ''' </summary>
    Private Sub Click(ParamArray names As String())
        For Each name In names
            CType(form.Controls(name), Button).PerformClick()
        Next
    End Sub

    Private Sub Type(text As String)
        For Each ch In text
            Raise("OnKeyPress", New KeyPressEventArgs(ch))
        Next
    End Sub

    Private Sub Press(key As Keys)
        Raise("OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>
    ''' Reflection calls the protected Control method on the form directly, so the form's key
    ''' handlers run even though the form is never made active.
    ''' </summary>
    Private Sub Raise(method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {e})
    End Sub

    Private Function TypeAndEnter(text As String) As String
        Type(text)
        Press(Keys.Enter)
        Return Display
    End Function

    Private ReadOnly Property Display As String
        Get
            Return form.Controls("txtCal").Text
        End Get
    End Property

    ''' <summary>Runs the action while a timer closes the message box it opens.</summary>
    Private Function ShowsMessage(action As Action) As Boolean
        Dim shown = False
        ' The Tick handler closes the first open form other than the calculator and records that
        ' one appeared. The timer is disposed as soon as the action returns.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each other As Form In Application.OpenForms
                                           If other IsNot form Then shown = True : other.Close() : Exit For
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        ' False means no tick saw another form while the action ran.
        Return shown
    End Function

    <Fact>
    Public Sub EnteringATime()
        Click("btn1", "btn2")
        Type("3")
        Click("btnSep")
        Assert.Equal("12:3:", Display)
        ' Each Backspace removes one character, so "12:3:" becomes "12:".
        Press(Keys.Back)
        Press(Keys.Back)
        Assert.Equal("12:", Display)
    End Sub

    <Fact>
    Public Sub Calculating()
        Type("01000000+00010000")
        Click("btnEqual")
        Assert.Equal("01:01:00:00", Display)
        ' The display uses day:hour:minute:second fields. 1 day plus 1 hour is 25 hours, and minus
        ' 2 gives 23 hours. Times 2 gives 46 hours, shown as 01:22:00:00. Divided by 5 gives 9.2
        ' hours, which is 09:12:00. Minus 10 hours gives minus 48 minutes.
        Assert.Equal("00:23:00:00", TypeAndEnter("-00020000"))
        Assert.Equal("01:22:00:00", TypeAndEnter("*00000002"))
        Click("btnDiv")
        Type("00000005")
        Click("btnEqual")
        Assert.Equal("00:09:12:00", Display)
        Assert.Equal("-00:00:48:00", TypeAndEnter("-00100000"))
    End Sub

    <Fact>
    Public Sub Units()
        Type("01000000+")
        ' Unchecking the box empties the display and drops DAY from the format label, after which
        ' six-digit entries are accepted.
        CType(form.Controls("chkDD"), CheckBox).Checked = False
        Assert.Equal("", Display)
        Assert.DoesNotContain("DAY", form.Controls("lblFormat").Text)
        Assert.Equal("01:00:00", TypeAndEnter("010000"))
        Assert.Equal("00:01:01:00", TypeAndEnter("+000100"))
    End Sub

    <Fact>
    Public Sub Memory()
        Type("01020304")
        Click("btnMS", "btnC", "btnMR")
        Assert.Equal("01:02:03:04", Display)
        Click("btnMC", "btnC", "btnMR")
        Assert.Equal("", Display)
    End Sub

    <Fact>
    Public Sub ClearDropsTheTextAndThePendingOperand()
        Type("01000000+00010000")
        Click("btnC")
        Assert.Equal("", Display)
        Assert.Equal("00:01:00:00", TypeAndEnter("00010000"))
    End Sub

    <Fact>
    Public Sub WrongFormatShowsMessageAndClearsBothOperands()
        Type("01000000+0100")
        ' "0100" has fewer digits than the day format's eight, so Enter shows a message.
        Assert.True(ShowsMessage(Sub() Press(Keys.Enter)))
        Assert.Equal("", Display)
        Assert.Equal("00:01:00:00", TypeAndEnter("00010000"))
    End Sub

    <Fact>
    Public Sub NothingIsComputedUnlessBothOperandsAreAboveZero()
        Assert.Equal("00:01:00:00", TypeAndEnter("00000000+00010000"))
        ' Adding a zero operand to 00:01:00:00 yields 00:00:00:00, not the earlier value.
        Assert.Equal("00:00:00:00", TypeAndEnter("+00000000"))
    End Sub

    <Fact>
    Public Sub DivisionDropsAFractionalSecond()
        ' Ten seconds divided by three is 3.33 seconds, shown as 3.
        Assert.Equal("00:00:00:03", TypeAndEnter("00000010/00000003"))
    End Sub
End Class
