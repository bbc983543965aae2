''' <summary>
''' Calculates with time spans typed as colon-separated two-digit fields for days, hours, minutes
''' and seconds, using add, subtract, multiply or divide. Digits come from buttons or key presses,
''' and setSeperator inserts the colons. Pressing an operator turns the display into a total in
''' seconds through getOperand, stores it in operand1 with opr, and clears the box. Equals reads the
''' second entry the same way, applies the operator, and splits the result back into
''' day:hour:minute:second text. The check boxes choose which fields an entry holds, and the shared
''' cursor i must be 0 before each operand is read.
''' </summary>
Public Class Calculator
    ''' <summary>
    ''' First operand as a total in seconds, captured when an operator key or button is pressed.
    ''' </summary>
    Dim operand1 As Long
    Dim Operand2 As Long
    ''' <summary>
    ''' Operator symbol ("+", "-", "/" or "*") chosen by the last operator press; clear() and
    ''' initialize() reset it to "".
    ''' </summary>
    Dim opr As String
    ''' <summary>
    ''' Fields of the current entry split on ":", read in order by getVal.
    ''' </summary>
    Dim arrSplit() As String

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.initialize()
    End Sub
    ''' <summary>
    ''' Index of the next field getVal reads from arrSplit; operator handlers and equals reset it to
    ''' 0 so each operand is read from its first field.
    ''' </summary>
    Dim i As Integer = 0
    Dim strMemory As String
    Dim bPress As Boolean = False
    ''' <summary>
    ''' Number of ticked unit check boxes, kept by the CheckedChanged handlers; isCorrectFormat uses
    ''' it to pick the expected entry length.
    ''' </summary>
    Dim iChkCount As Integer = 0

#Region "Click Events"
    ''' <summary>
    ''' Each digit button appends its digit and lets setSeperator add a colon once a two-digit field
    ''' is complete.
    ''' </summary>
    Private Sub btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7.Click
        Me.txtCal.Text = Me.txtCal.Text & "7"
        setSeperator()
        Me.btnEqual.Focus()

    End Sub

    Private Sub btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn8.Click
        Me.txtCal.Text = Me.txtCal.Text & "8"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn9.Click
        Me.txtCal.Text = Me.txtCal.Text & "9"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        Me.txtCal.Text = Me.txtCal.Text & "4"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Click
        Me.txtCal.Text = Me.txtCal.Text & "5"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn6.Click
        Me.txtCal.Text = Me.txtCal.Text & "6"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        Me.txtCal.Text = Me.txtCal.Text & "1"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        Me.txtCal.Text = Me.txtCal.Text & "2"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        Me.txtCal.Text = Me.txtCal.Text & "3"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click
        Me.txtCal.Text = Me.txtCal.Text & "0"
        setSeperator()
        Me.btnEqual.Focus()
    End Sub

    ''' <summary>
    ''' Allows a colon to be typed by hand, for entries that setSeperator has not already separated.
    ''' </summary>
    Private Sub btnSep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSep.Click
        Me.txtCal.Text = Me.txtCal.Text & ":"
        Me.btnEqual.Focus()
    End Sub

    ''' <summary>
    ''' Reads the second operand, combines it with operand1 in seconds and shows the result as
    ''' dd:hh:mm:ss. Nothing is shown unless both operands are greater than zero.
    ''' </summary>
    Private Sub btnEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEqual.Click
        Dim iDay As Long
        Dim iHrs As Long
        Dim iMin As Long
        Dim iTotSec As Double
        Dim sSign As String = ""

        ' Reading the second operand relies on i having been reset to 0 by the operator handler.
        Operand2 = getOperand()
        If operand1 > 0 And Operand2 > 0 Then

            If (opr = "+") Then
                iTotSec = operand1 + Operand2
            ElseIf (opr = "-") Then
                iTotSec = operand1 - Operand2
            ElseIf (opr = "/") Then
                ' Division gives a Double, so 7200 / 3600 yields 2 seconds; any fraction is
                ' floored when the seconds are shown.
                iTotSec = operand1 / Operand2
            ElseIf (opr = "*") Then
                iTotSec = operand1 * Operand2
            End If

            ' A negative total (a larger time subtracted from a smaller one) is split as its size,
            ' and the result gets a leading "-".
            If iTotSec < 0 Then
                sSign = "-"
                iTotSec = -iTotSec
            End If

            ' calculate days.
            If (iTotSec Mod ((60 * 60) * 24)) >= 0 Then
                ' Worked example: 93784 seconds gives 1 day (93784 / 86400 floored), leaving 7384;
                ' then 2 hours leaving 184; then 3 minutes leaving 4, shown as "01:02:03:04".
                iDay = Math.Floor(iTotSec / ((60 * 60) * 24))
                iTotSec = iTotSec Mod ((60 * 60) * 24)
            End If

            ' calculate hours.
            If (iTotSec Mod (60 * 60)) >= 0 Then
                iHrs = Math.Floor(iTotSec / (60 * 60))
                iTotSec = iTotSec Mod (60 * 60)
            End If
            'calculate minutes                
            If (iTotSec Mod 60) >= 0 Then
                iMin = Math.Floor(iTotSec / 60)
                iTotSec = iTotSec Mod (60)
            End If

            ' format pads one-digit parts to two digits; a subtraction such as 3600 - 7200 shows
            ' as "-00:01:00:00".
            Me.txtCal.Text = sSign & format(iDay) & ":" & format(iHrs) & ":" & format(iMin) & ":" & format(Math.Floor(iTotSec))
        End If
        ' Resets the field cursor so the displayed result can be read as the next first operand.
        i = 0
    End Sub

    ''' <summary>
    ''' Every operator handler follows the same sequence: convert the display to seconds, remember
    ''' the operator, empty the box for the second entry, and reset the field cursor.
    ''' </summary>
    Private Sub btnDiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiv.Click
        operand1 = getOperand()
        opr = "/"

        Me.txtCal.Clear()
        i = 0
        Me.btnEqual.Focus()
    End Sub

    Private Sub btnMul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMul.Click
        operand1 = getOperand()
        opr = "*"

        Me.txtCal.Clear()
        i = 0
        Me.btnEqual.Focus()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        operand1 = getOperand()
        opr = "+"

        Me.txtCal.Clear()
        i = 0
        Me.btnEqual.Focus()
    End Sub

    Private Sub btnSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSub.Click
        operand1 = getOperand()
        opr = "-"

        Me.txtCal.Clear()
        i = 0
        Me.btnEqual.Focus()
    End Sub

#End Region

#Region "Member Function"
    'initialize variables and component
    Private Sub initialize()
        ' Ticks all four units so that entries have the full dd:hh:mm:ss form.
        Me.chkDD.Checked = True
        Me.chkHH.Checked = True
        Me.chkMM.Checked = True
        Me.chkSS.Checked = True

        operand1 = 0
        Operand2 = 0
        i = 0
        opr = ""
        Me.txtCal.Text = ""
        Me.btnEqual.Focus()
        ' Set after the boxes are ticked, so any counts the change handlers added while the boxes
        ' were set are replaced by the final 4.
        iChkCount = 4

    End Sub
    'cleaning  variables and textbox
    Private Sub clear()
        ' Resets the operands and operator but leaves the field cursor i and the stored memory
        ' untouched.
        operand1 = 0
        Operand2 = 0
        opr = ""
        Me.txtCal.Text = ""
        Me.btnEqual.Focus()

    End Sub
    'get Value for day, hrs, mm and ss respectively
    Private Function getVal() As Double
        ' Reads one field at cursor i and advances it; called once for each ticked unit, so ticked
        ' units map to successive fields.
        Dim valueToReturn As Long = 0
        If (Me.arrSplit.Length > 0) Then
            ' CLng turns the two-digit text into a number, for example "07" becomes 7.
            valueToReturn = CLng(Me.arrSplit.GetValue(i))
            i = i + 1
        End If
        Return valueToReturn
    End Function
    'Calculate single operand using textbox
    Private Function getOperand() As Long
        Dim inDay As Long = 0
        Dim inHrs As Long = 0
        Dim inMin As Long = 0
        Dim inSecs As Long = 0

        ' An invalid entry shows a message, clears the calculator and returns 0, which then fails
        ' the positive-operand check in btnEqual_Click.
        If (isCorrectFormat()) Then
            Me.arrSplit = Me.txtCal.Text.Split(":")
            If (Me.chkDD.Checked) Then
                ' Worked example with all units ticked: "01:02:03:04" gives 86400 + 7200 + 180 + 4
                ' = 93784 seconds. With days unticked, "02:03:04" gives hours 2, minutes 3,
                ' seconds 4.
                inDay = getVal() * 24 * 60 * 60
            End If

            If (Me.chkHH.Checked) Then
                inHrs = getVal() * 60 * 60
            End If

            If (Me.chkMM.Checked) Then
                inMin = getVal() * 60
            End If

            If (Me.chkSS.Checked) Then
                inSecs = getVal()
            End If
        Else
            MsgBox("One of the operand format is not correct. Please re-enter values.")
            Me.clear()
        End If
        Return inDay + inHrs + inMin + inSecs
    End Function
    'if single digit value set with '0' prefix
    Private Function format(ByVal str As String) As String
        ' Only single-character text gains a leading "0": "5" becomes "05", while "12" and "123"
        ' are unchanged.
        If (str.Length = 1) Then
            str = "0" & str
        End If
        Return str
    End Function
#End Region

#Region "Click M"
    Private Sub btnMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMC.Click
        ' Empties the stored text; MR afterwards blanks the display.
        strMemory = ""
    End Sub

    Private Sub btnMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMR.Click
        ' Restores the saved display text exactly as it was stored, so it can serve as either
        ' operand.
        Me.txtCal.Text = strMemory
    End Sub

    Private Sub btnMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMS.Click
        ' Saves the display text exactly as shown, including colons and any leading "-".
        strMemory = Me.txtCal.Text
    End Sub

    Private Sub btnC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnC.Click
        ' Clears operands, operator and display but keeps the unit check boxes as they are.
        clear()
    End Sub


#End Region

#Region "key events"
    Private Sub Calculator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter acts as the equals button, and Backspace removes one character, including an
        ' inserted colon.
        If e.KeyCode = Keys.Enter Then
            btnEqual_Click(sender, e)
        ElseIf e.KeyCode = Keys.Back Then
            If Me.txtCal.Text.Length > 0 Then
                Me.txtCal.Text = Me.txtCal.Text.Substring(0, Me.txtCal.Text.Length - 1)
            End If
        End If
    End Sub
    'set seperator after couple of digits
    Private Sub setSeperator()
        ' Lengths 2, 5 and 8 mark the end of the first, second and third two-digit fields, so
        ' typing 12345678 builds "12:34:56:78".
        If (Me.txtCal.Text.Length = 2 Or Me.txtCal.Text.Length = 5 Or Me.txtCal.Text.Length = 8) Then
            Me.txtCal.Text = Me.txtCal.Text & ":"
        End If
    End Sub
#End Region
   
#Region "Check Event "
    Private Sub chkDD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDD.CheckedChanged
        ' Every check box handler adjusts the tick count, redraws the unit label and clears any
        ' entry, because the old entry no longer matches the field layout.
        If Me.chkDD.Checked Then
            iChkCount = iChkCount + 1
        Else
            iChkCount = iChkCount - 1
        End If
        setFormatLabel()
        clear()
    End Sub
    Private Sub chkHH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHH.CheckedChanged
        If Me.chkHH.Checked Then
            iChkCount = iChkCount + 1
        Else
            iChkCount = iChkCount - 1
        End If
        setFormatLabel()
        clear()
    End Sub
    Private Sub chkMM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMM.CheckedChanged
        If Me.chkMM.Checked Then
            iChkCount = iChkCount + 1
        Else
            iChkCount = iChkCount - 1
        End If
        setFormatLabel()
        clear()
    End Sub
    Private Sub chkSS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSS.CheckedChanged
        If Me.chkSS.Checked Then
            iChkCount = iChkCount + 1
        Else
            iChkCount = iChkCount - 1
        End If
        setFormatLabel()
        clear()
    End Sub
    'check if all seperators are in correct place
    Private Function isCorrectFormat() As Boolean
        Dim bFormat As Boolean = False
        Dim chTemp As String
        Dim chTemp2 As String
        Dim chTemp3 As String

        'remove trailing seperator
        If (Me.txtCal.Text.Length = 9 Or Me.txtCal.Text.Length = 6 Or Me.txtCal.Text.Length = 3) Then
            ' Drops a colon that setSeperator appended after the last field, for example "01:02:"
            ' becomes "01:02" before the length check.
            Me.txtCal.Text = Me.txtCal.Text.Substring(0, Me.txtCal.Text.Length - 1)
        End If

        ' A valid entry with n ticked units has length 3n - 1: 11 for four, 8 for three, 5 for two
        ' and 2 for one, with colons at positions 2, 5 and 8.
        If Me.txtCal.Text.Length = 11 And iChkCount = 4 Then
            chTemp = Me.txtCal.Text.ElementAt(2)
            chTemp2 = Me.txtCal.Text.ElementAt(5)
            chTemp3 = Me.txtCal.Text.ElementAt(8)
            If chTemp.Equals(":") And chTemp2.Equals(":") And chTemp3.Equals(":") Then
                bFormat = True
            End If
        ElseIf Me.txtCal.Text.Length = 8 And iChkCount = 3 Then
            chTemp = Me.txtCal.Text.ElementAt(2)
            chTemp2 = Me.txtCal.Text.ElementAt(5)
            If chTemp.Equals(":") And chTemp2.Equals(":") Then
                bFormat = True
            End If
        ElseIf Me.txtCal.Text.Length = 5 And iChkCount = 2 Then
            chTemp = Me.txtCal.Text.ElementAt(2)
            If chTemp.Equals(":") Then
                bFormat = True
            End If
        ElseIf Me.txtCal.Text.Length = 2 And iChkCount = 1 Then
            ' A single field has no colon to check, so only its length is tested.
            bFormat = True
        End If
        Return bFormat
    End Function
    'set format label according to checked values
    Private Sub setFormatLabel()
        Dim sFormat As String = ""
        ' The label starts at x = 210 and moves 45 to the right for each unticked unit, so with
        ' two unticked units it starts at 300.
        Dim iLoc As Integer = 210
        Dim iFixDistance As Integer = 45

        If (Me.chkDD.Checked) Then
            sFormat = sFormat & "DAY        "
        Else
            iLoc = iLoc + (iFixDistance)
        End If

        If (Me.chkHH.Checked) Then
            sFormat = sFormat & "HRS        "
        Else
            iLoc = iLoc + (iFixDistance)
        End If

        If (Me.chkMM.Checked) Then
            sFormat = sFormat & "MIN        "
        Else
            iLoc = iLoc + (iFixDistance)
        End If

        If (Me.chkSS.Checked) Then
            sFormat = sFormat & "SEC     "
        Else
            iLoc = iLoc + (iFixDistance)
        End If
        ' Only the x position changes; the y position, width and height stay fixed at 9, 165 and
        ' 13.
        Me.lblFormat.SetBounds(iLoc, 9, 165, 13)
        Me.lblFormat.Text = sFormat
    End Sub

#End Region

    Private Sub Calculator_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Typed digits follow the same path as the digit buttons, including automatic colon
        ' insertion.
        If e.KeyChar = "0" Then
            Me.txtCal.Text = Me.txtCal.Text & "0"
            setSeperator()
        ElseIf e.KeyChar = "1" Then
            Me.txtCal.Text = Me.txtCal.Text & "1"
            setSeperator()
        ElseIf e.KeyChar = "2" Then
            Me.txtCal.Text = Me.txtCal.Text & "2"
            setSeperator()
        ElseIf e.KeyChar = "3" Then
            Me.txtCal.Text = Me.txtCal.Text & "3"
            setSeperator()
        ElseIf e.KeyChar = "4" Then
            Me.txtCal.Text = Me.txtCal.Text & "4"
            setSeperator()
        ElseIf e.KeyChar = "5" Then
            Me.txtCal.Text = Me.txtCal.Text & "5"
            setSeperator()
        ElseIf e.KeyChar = "6" Then
            Me.txtCal.Text = Me.txtCal.Text & "6"
            setSeperator()
        ElseIf e.KeyChar = "7" Then
            Me.txtCal.Text = Me.txtCal.Text & "7"
            setSeperator()
        ElseIf e.KeyChar = "8" Then
            Me.txtCal.Text = Me.txtCal.Text & "8"
            setSeperator()
        ElseIf e.KeyChar = "9" Then
            Me.txtCal.Text = Me.txtCal.Text & "9"
            setSeperator()
        ElseIf e.KeyChar = "*" Then
            ' Operator characters are routed to the matching operator button handlers, so keyboard
            ' and mouse input share one code path.
            btnMul_Click(sender, e)
        ElseIf e.KeyChar = "/" Then
            btnDiv_Click(sender, e)
        ElseIf e.KeyChar = "+" Then
            btnAdd_Click(sender, e)
        ElseIf e.KeyChar = "-" Then
            btnSub_Click(sender, e)
        End If
    End Sub
End Class
