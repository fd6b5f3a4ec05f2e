' Runs a keyboard-and-button calculator on a Windows Forms form. Each key is appended both to the
' visible transcript txtScreen and to txtBuffer, which holds the text of the number being typed.
' Pressing an operator pulls the current value through FetchInputData and records it, with that
' operator, in the parallel arrays fNumberList and cOperationList; pressing = collapses those
' arrays one operator kind at a time into slot 0 and prints the result. The scientific, hex,
' inverse, sign and memory handlers also read through FetchInputData, and most leave their result
' in txtFunctionBuffer, which the next fetch uses when nothing has been typed, before falling back
' to RunningTotal. Most paths end in tidyUp, which scrolls the transcript and parks focus on the
' equals button.
Option Explicit On

Imports System.IO

Partial Public Class frmKCalculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parallel lists for one pending expression: slot k holds the k-th number entered and the
    ''' operator pressed after it, so when evaluation starts the final slot always carries "=". Both
    ''' lists grow together through ReDim Preserve and must stay the same length.
    ''' </summary>
    Private fNumberList(1) As Double
    Private cOperationList(1) As String
    Private multipliersTxt As String = "\Multipliers.txt"
    Private helpTxt As String = "\Help_kCalculator3.pdf"
    Private webUrl As String = "http://www.calcmaker.example"
    Private webUrlHelp As String = "http://www.calcmaker.example/kcalculator3help"
    Private createMultipliers As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the form's controls already exist when the multiplier
        ' menu setup runs.
        createMultipliersMenu()
    End Sub

    '---add key input to screen---
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Every digit and point button goes through add_key_input_to_screen, the same path the
        ' keyboard handler uses, so clicking and typing behave alike.
        add_key_input_to_screen("1")
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        add_key_input_to_screen("2")
    End Sub
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        add_key_input_to_screen("3")
    End Sub
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        add_key_input_to_screen("4")
    End Sub
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        add_key_input_to_screen("5")
    End Sub
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        add_key_input_to_screen("6")
    End Sub
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        add_key_input_to_screen("7")
    End Sub
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        add_key_input_to_screen("8")
    End Sub
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        add_key_input_to_screen("9")
    End Sub
    Private Sub Button0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button0.Click
        add_key_input_to_screen("0")
    End Sub
    Private Sub ButtonPoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPoint.Click
        add_key_input_to_screen(".")
    End Sub

    '--calculate running total---
    Private Sub ButtonEquals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEquals.Click
        ' Operator buttons pass the symbol that is stored in cOperationList and echoed on screen.
        ' runOperation matches these exact strings, so divide must use ChrW(247), the ÷ sign, and
        ' multiply must use the letter "x".
        calculate_running_total("=")
    End Sub
    Private Sub ButtonDivide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDivide.Click
        calculate_running_total(ChrW(247))
    End Sub
    Private Sub ButtonMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMinus.Click
        calculate_running_total("-")
    End Sub
    Private Sub ButtonMultiply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMultiply.Click
        calculate_running_total("x")
    End Sub
    Private Sub ButtonPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlus.Click
        calculate_running_total("+")
    End Sub
    Private Sub ButtonXtoY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonXtoY.Click
        calculate_running_total("^")
    End Sub

    '---clear screen---
    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' Passing True also wipes the transcript; the buffers and expression state are reset
        ' either way.
        ClearCalculator(True)
    End Sub

    '---convert current buffer---
    Private Sub ButtonConv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonConv.Click
        ConvertCurrentBuffer(LastUsedConversion)
    End Sub

    '--hide calculator---
    Private Sub ButtonHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHide.Click
        ' Only hides the form, so its fields, buffers and transcript are kept until it is shown
        ' again.
        HideCalculator()
    End Sub

    '---delete last digit---
    Private Sub ButtonDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        Delete_last_key_input_from_screen()
    End Sub

    '---memory---
    Private Sub ButtonMemoryInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMemoryInsert.Click
        MemoryInsert()
    End Sub
    Private Sub ButtonMemoryClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMemoryClear.Click
        MemoryClear()
    End Sub
    Private Sub ButtonMemoryPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMemoryPlus.Click
        MemoryPlus()
    End Sub
    Private Sub ButtonMemoryRecall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMemoryRecall.Click
        MemoryRecall()
    End Sub

    '---set decimal places---
    Private Sub cmbDecimalPlaces_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDecimalPlaces.TextChanged
        ' TextChanged fires on every edit of the combo text, including typing, so each change
        ' re-reads the setting and may print a rounded line.
        SetDecimalPlaces()
    End Sub

    '--inverse X---
    Private Sub ButtonInverse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInverse.Click
        Inverse()
    End Sub

    '--plus or minus X---
    Private Sub ButtonPlusOrMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlusOrMinus.Click
        PlusOrMinus()
    End Sub

    '---capture keyboard keypress events---
    Private Sub frmKCalculator_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Keyboard entry is ignored while CalcOn is False; the button handlers above do not check
        ' this flag.
        If CalcOn Then

            Select Case e.KeyChar

                '---numeric keys---
                Case "1"
                    add_key_input_to_screen("1")
                Case "2"
                    add_key_input_to_screen("2")
                Case "3"
                    add_key_input_to_screen("3")
                Case "4"
                    add_key_input_to_screen("4")
                Case "5"
                    add_key_input_to_screen("5")
                Case "6"
                    add_key_input_to_screen("6")
                Case "7"
                    add_key_input_to_screen("7")
                Case "8"
                    add_key_input_to_screen("8")
                Case "9"
                    add_key_input_to_screen("9")
                Case "0"
                    add_key_input_to_screen("0")
                Case "."
                    add_key_input_to_screen(".")

                    '---hexadecimal keys---
                Case "A"
                    ' Lowercase hex letters are mapped to uppercase because convertHexToDec
                    ' recognises only A to F; "e" and "E" are therefore digits here, not an
                    ' exponent.
                    add_key_input_to_screen("A")
                Case "B"
                    add_key_input_to_screen("B")
                Case "C"
                    add_key_input_to_screen("C")
                Case "D"
                    add_key_input_to_screen("D")
                Case "E"
                    add_key_input_to_screen("E")
                Case "F"
                    add_key_input_to_screen("F")
                Case "a"
                    add_key_input_to_screen("A")
                Case "b"
                    add_key_input_to_screen("B")
                Case "c"
                    add_key_input_to_screen("C")
                Case "d"
                    add_key_input_to_screen("D")
                Case "e"
                    add_key_input_to_screen("E")
                Case "f"
                    add_key_input_to_screen("F")

                    '---calculate running total---
                Case "="
                    calculate_running_total("=")

                ' Both x and * multiply, and # adds like +. Because A to F are taken as hex
                ' digits, x is the only letter that acts as an operator.
                Case "x"
                    calculate_running_total("x")
                Case "*"
                    calculate_running_total("x")

                Case "/"
                    calculate_running_total(ChrW(247))

                Case "+"
                    calculate_running_total("+")
                Case "#"
                    calculate_running_total("+")

                Case "-"
                    calculate_running_total("-")

                Case "^"
                    calculate_running_total("^")

                ' Backspace and Escape arrive as control characters and are matched by converting
                ' their key codes with ChrW.
                Case ChrW(Keys.Back)
                    Delete_last_key_input_from_screen()
                Case ChrW(Keys.Escape)

                    ClearCalculator(True)

            End Select

        End If

    End Sub

    '---enter data---
    Private Sub add_key_input_to_screen(ByVal chrInputKey As Char)

        ' Each key goes to both places: txtBuffer holds only the number being typed, while the
        ' screen keeps the whole transcript.
        ' A second "." in the same number is ignored.
        If chrInputKey = "." And InStr(txtBuffer, ".") > 0 Then Exit Sub
        txtScreen.AppendText(chrInputKey)

        txtBuffer = txtBuffer & chrInputKey
        tidyUp() 'set focus for fast keyboard entry

    End Sub

    '---calculate running total---
    Private Sub calculate_running_total(ByVal Operation As String)

        Dim fBufferData As Double

        '---get the input data---
        fBufferData = FetchInputData()

        ' OperationRunning stays False until the first operator of an expression. That operator
        ' resets iEntryCount to 0 and reuses slot 0, so values left from an earlier expression are
        ' overwritten rather than cleared.
        If OperationRunning = False Then
            If Operation <> "=" Then
                iEntryCount = 0
                fNumberList(iEntryCount) = fBufferData
                cOperationList(iEntryCount) = Operation
                addTextToScreen(" " & Operation & " ", False)
                OperationRunning = True
            Else
                ' = with no pending expression computes nothing; it only ends the transcript line
                ' with ">".
                addTextToScreen(">", True)
            End If
        Else
            ' Each further operator adds one slot to both lists, and ReDim Preserve keeps the
            ' earlier entries. Example: after 2 + 3 x the count is 1, with numbers 2, 3 and
            ' operators +, x.
            iEntryCount += 1 : ReDim Preserve fNumberList(iEntryCount) : ReDim Preserve cOperationList(iEntryCount)
            fNumberList(iEntryCount) = fBufferData
            cOperationList(iEntryCount) = Operation
            addTextToScreen(" " & Operation & " ", False)

            ' On "=", one pass per operator collapses the lists in the order ^, ÷, x, -, +.
            ' Example: 2 + 3 x 4 = holds numbers 2, 3, 4 with operators +, x, =. The x pass leaves
            ' 2, 12 with +, =, and the + pass leaves 14 in slot 0.
            If Operation = "=" Then
                '---carry out operations (BODMAS: powers of, divide, multiply, then subtract and add left to right)---
                runOperation("^")
                runOperation(ChrW(247))
                runOperation("x")
                runOperation("-")
                runOperation("+")

                '---get running total---
                RunningTotal = fNumberList(0)
                fBufferData = fNumberList(0)

                '---round result to number of decimal places---
                If DecimalPlacesSet Then
                    ' Only RunningTotal is rounded; fNumberList(0) keeps the full value. With 2
                    ' places, 10 ÷ 3 = shows 3.33, and midpoints follow Math.Round's default
                    ' round-to-even rule, so 2.125 becomes 2.12.
                    RunningTotal = Math.Round(RunningTotal, DecimalPlaces)
                End If

                addTextToScreen(RunningTotal, True)
                ' Clearing the flag ends the expression. Because both buffers are emptied below,
                ' the next operator reads RunningTotal, so 2 + 3 = followed by x 4 = gives 20.
                OperationRunning = False
            End If
        End If

        ' Both buffers are emptied after every operator, so the value just consumed is not fetched
        ' twice. A following operator with nothing typed falls back to RunningTotal, so right
        ' after a clear, 2 + + 3 = evaluates 2 + 0 + 3.
        txtBuffer = ""
        txtFunctionBuffer = ""

    End Sub

    '---actual running total process---
    Private Sub runOperation(ByVal Op)

        Dim i As Integer

        ' Evaluates one operator kind across the list from left to right. Each match folds number
        ' i into number i+1, squeezes slot i out and steps i back, so the operator that slid into
        ' slot i is tested too. This makes chains left-associative: 2 ^ 3 ^ 2 becomes 8 ^ 2 = 64.
        ' The last slot, whose operator is "=", is never combined.
        For i = 0 To iEntryCount - 1
            If cOperationList(i) = Op Then
                If Op = "^" Then
                    '---Target^Subject---
                    fNumberList(i + 1) = Math.Pow(fNumberList(i), fNumberList(i + 1))
                ElseIf Op = "x" Then
                    '---Target x Subject---
                    fNumberList(i + 1) = fNumberList(i) * fNumberList(i + 1)
                ElseIf Op = ChrW(247) Then
                    '---Target/Subject---
                    If fNumberList(i + 1) <> 0 Then
                        fNumberList(i + 1) = fNumberList(i) / fNumberList(i + 1)
                    Else
                        ' On a zero divisor only the message appears. Slot i+1 keeps its 0 and the
                        ' squeeze below still runs, so 5 ÷ 0 = shows 0 and evaluation carries on.
                        MessageBox.Show( _
                                         "Ooops...To infinity and beyond", _
                                         "Error", _
                                         MessageBoxButtons.OK, _
                                         MessageBoxIcon.Error)
                    End If

                ElseIf Op = "+" Then
                    '---Target + Subject---
                    fNumberList(i + 1) = fNumberList(i) + fNumberList(i + 1)
                ElseIf Op = "-" Then
                    '---Target - Subject---
                    fNumberList(i + 1) = fNumberList(i) - fNumberList(i + 1)
                End If

                ' The fold comes before the squeeze because the result must already sit in slot
                ' i+1 when squeezeList copies it down into slot i.
                If i < iEntryCount Then
                    '---squeeze list down---
                    squeezeList(i)
                End If
                ' The count shrinks by one for each fold, and i steps back so the next pass of the
                ' loop tests the same index again.
                iEntryCount -= 1
                i -= 1

            End If
        Next

    End Sub

    '---squeeze list down---
    Private Sub squeezeList(ByVal iFrom)

        Dim i As Integer

        ' Shifts entries iFrom+1 through iEntryCount down one place in both lists. It must run
        ' before the caller decrements iEntryCount, or the top entry would not be moved. The old
        ' top slot keeps its values and is left beyond the new count.
        For i = iFrom To iEntryCount - 1
            fNumberList(i) = fNumberList(i + 1)
            cOperationList(i) = cOperationList(i + 1)
        Next

    End Sub

    '---set focus for fast keyboard entry---
    Private Sub tidyUp()
        ' Focusing the text box first lets ScrollToCaret bring the end of the transcript into view
        ' after AppendText. Focus then moves to the equals button, so the text box is not left
        ' focused while keys are typed.
        Me.txtScreen.Focus()
        Me.txtScreen.ScrollToCaret()
        Me.ButtonEquals.Focus()
    End Sub

    '---get input data---
    Public Function FetchInputData()

        If txtBuffer <> "" Then
            ' Priority is typed text, then the last function result, then RunningTotal. Typed text
            ' that is not numeric, or that holds E before a digit as hex 1E5 does, is taken as hex
            ' digits, and then the fetch also writes to the screen and changes both buffers.
            If IsNumeric(txtBuffer) And Not txtBuffer Like "*E#*" Then
                ' The E test above matters because IsNumeric accepts scientific notation, so "1E5"
                ' would otherwise be read as 100000 instead of as hex.
                FetchInputData = CDbl(txtBuffer)
            Else
                ' convertHexToDec reads txtBuffer whatever it is passed, so both calls convert the
                ' typed entry. txtBuffer must be cleared only after them, or the second call would
                ' see an empty buffer and return 0.
                FetchInputData = convertHexToDec(Me.txtScreen.Text)
                txtFunctionBuffer = convertHexToDec(Me.txtScreen.Text)
                addTextToScreen(" <HexD> " & txtFunctionBuffer, True)
                txtBuffer = ""
            End If
        ElseIf txtFunctionBuffer <> "" Then
            ' txtFunctionBuffer holds a number written as text by a function handler, such as "3"
            ' after the square root of 9, and CDbl turns it back into a number.
            FetchInputData = CDbl(txtFunctionBuffer)
        Else
            ' With nothing typed and no function result, the last = result is reused, or 0 after a
            ' clear.
            FetchInputData = RunningTotal
        End If

    End Function

    Private Sub addTextToScreen(ByVal Text As Object, ByVal CrFlag As Object)

        ' A True flag ends the line with CR LF, so results and function outputs each finish a
        ' transcript line, while operators and recalled values stay on the current line.
        If CrFlag Then
            txtScreen.AppendText(Text & vbCrLf)
        Else
            txtScreen.AppendText(Text)
        End If
        tidyUp()

    End Sub

    Private Sub ClearCalculator(ByVal clearFlag As Boolean)

        ' When a transcript file is pending, the screen text is written to StoredFilePathTXT
        ' before it can be wiped below. StreamWriter on a path replaces the file's contents, and
        ' the flag is reset so the next clear does not write again.
        If ReloadMyTXTfile Then
            Dim writer As New StreamWriter(StoredFilePathTXT)
            writer.Write(txtScreen.Text)
            writer.Close()
            ReloadMyTXTfile = False

        End If

        ' Resets entry and expression state. iEntryCount and the lists are left as they are,
        ' because the next first operator restarts at slot 0; Memory, the angle unit and the
        ' rounding setting are not changed.
        txtBuffer = ""
        txtFunctionBuffer = ""
        OperationRunning = False
        RunningTotal = 0

        If clearFlag Then
            '---clear screen---
            txtScreen.Text = ""
        End If

        tidyUp()

        ToolStripStatusLabelFile.Text = ""

    End Sub

    Private Sub HideCalculator()

        Me.Visible = False

    End Sub

    Private Sub Delete_last_key_input_from_screen()

        Dim lenScreenLHS As Integer
        Dim lenBufferLHS As Integer

        lenScreenLHS = Len(txtScreen.Text)
        lenBufferLHS = Len(txtBuffer)

        ' Deletion needs text in both the screen and txtBuffer, so only characters of the number
        ' still being typed can be removed. After 12 + 3, Backspace removes the 3, and a second
        ' Backspace shows the message because the buffer is then empty.
        If lenScreenLHS >= 1 And lenBufferLHS >= 1 Then
            txtScreen.Text = Strings.Left(txtScreen.Text, lenScreenLHS - 1)
            txtBuffer = Strings.Left(txtBuffer, lenBufferLHS - 1)
        Else : MessageBox.Show( _
                        "Ooops...No data on screen to delete", _
                        "Error", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
        End If

        '---tidy up---
        tidyUp()

    End Sub

    Private Sub SetDecimalPlaces()

        Dim s As String

        ' Only the first character of the combo text counts: "-" switches rounding off, and a
        ' digit sets the number of places, so an entry of 12 gives 1.
        s = Strings.Left(Me.cmbDecimalPlaces.Text, 1)

        If s = "-" Then
            DecimalPlacesSet = False
            Exit Sub
        Else : DecimalPlaces = CInt(s)
            DecimalPlacesSet = True
        End If

        ' From here on, errors are passed over, so a failed fetch or rounding skips the <Rnd> line
        ' instead of stopping the handler.
        On Error Resume Next

        ' The rounded value is only printed. Neither buffer nor RunningTotal changes, so later
        ' calculations still use the full value, except that a hex entry is converted and consumed
        ' by the fetch.
        If txtScreen.Text <> "" Then
            'convert screen text to numbers and decimalise(screen)

            addTextToScreen(" <Rnd> " & Math.Round(FetchInputData, DecimalPlaces), True)

        End If

        tidyUp()

    End Sub

    Private Sub Inverse()

        Dim fInputData As Double

        fInputData = FetchInputData()

        ' Unlike the menu functions, the reciprocal is not rounded to the set decimal places. The
        ' result goes to txtFunctionBuffer and txtBuffer is cleared, so 4 then Inv leaves 0.25 as
        ' the next value read. For zero only the message appears and the buffers keep their
        ' values.
        If fInputData <> 0 Then

            fInputData = 1 / fInputData

            txtBuffer = ""
            txtFunctionBuffer = fInputData
            addTextToScreen(" <Inv> ", False)
            addTextToScreen(txtFunctionBuffer, True)

        Else : MessageBox.Show( _
                               "Ooops...Cannot calculate inverse of zero", _
                                "Error", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)

        End If

        '---tidy up---
        tidyUp()

    End Sub

    Private Sub PlusOrMinus()

        Dim fInputData As Double

        fInputData = FetchInputData()

        ' The negated value goes back into txtBuffer as text, so it counts as typed input: further
        ' digits append to it, turning -5 then 3 into -53, and Backspace can trim it. A value of 0
        ' is left alone and nothing is printed.
        If fInputData <> 0 Then
            txtBuffer = -fInputData
            addTextToScreen(" <+/-> ", False)
            addTextToScreen(txtBuffer, True)
        End If

    End Sub

    '---Memory Buttons---
    Private Sub MemoryInsert()
        ' Stores the current value and refreshes the memory window, opening it if it is hidden;
        ' the status strip shows Mem while memory holds a value.
        Memory = FetchInputData()
        frmMemory.txtMemory.Text = Memory

        If Not frmMemory.Visible Then
            frmMemory.Show()
        End If

        ToolStripStatusLabelMemory.Text = "Mem"

        tidyUp()

    End Sub
    Private Sub MemoryClear()

        ' Zeroes Memory and closes the memory window; a later insert or add shows the window again
        ' through the Visible test.
        Memory = 0
        frmMemory.txtMemory.Text = Memory
        frmMemory.Close()

        ToolStripStatusLabelMemory.Text = ""

        tidyUp()

    End Sub
    Private Sub MemoryPlus()

        ' Adds to the stored value rather than replacing it: a memory of 10 plus a current value
        ' of 2.5 leaves 12.5.
        Memory += FetchInputData()
        frmMemory.txtMemory.Text = Memory

        If Not frmMemory.Visible Then
            frmMemory.Show()
        End If

        ToolStripStatusLabelMemory.Text = "Mem"

        tidyUp()

    End Sub
    Private Sub MemoryRecall()

        '---recall memory---
        txtBuffer = Memory
        ' Recall writes Memory into txtBuffer as typed text. It replaces any partly typed number
        ' there, although the screen still shows those digits, and later digits append to it. It
        ' is printed without a line end, like typed digits.
        addTextToScreen(Memory, False)

        tidyUp()

    End Sub

    '---degrees or radians are used for trigometric calculations---
    Private Sub DegreesToolStripMenuItem_Click(ByVal sender As _
        System.Object, ByVal e As System.EventArgs) _
        Handles DegreesToolStripMenuItem.Click
        ' Each unit handler acts only on a real change and keeps useRadians, both menu check marks
        ' and the status label in step; clicking the unit already in use does nothing.
        If useRadians Then
            useRadians = False
            DegreesToolStripMenuItem.Checked = True
            RadiansToolStripMenuItem.Checked = False
            ToolStripStatusLabelDeg.Text = "Deg"
        End If
    End Sub

    Private Sub RadiansToolStripMenuItem_Click(ByVal sender As _
        System.Object, ByVal e As System.EventArgs) _
        Handles RadiansToolStripMenuItem.Click

        If Not useRadians Then
            useRadians = True
            DegreesToolStripMenuItem.Checked = False
            RadiansToolStripMenuItem.Checked = True
            ToolStripStatusLabelDeg.Text = "Rad"
        End If

    End Sub

    'scientific calculations
    Private Sub SinToolStripMenuItem_Click( _
           ByVal sender As System.Object, _
           ByVal e As System.EventArgs) Handles SinToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate Sin Angle---
        If useRadians Then
            ' Math.Sin works in radians, so in degree mode the input is converted first: 30
            ' becomes 30 × π / 180 ≈ 0.5236, whose sine is just under 0.5 until rounding is set.
            fBufferData = System.Math.Sin(fInputData)
        Else : fBufferData = System.Math.Sin(fInputData * Math.PI / 180)
        End If

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        ' The result becomes txtFunctionBuffer and txtBuffer is emptied, so the result, not the
        ' typed angle, is the next value a following operator or function reads.
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <SinX> " & txtFunctionBuffer, True)

    End Sub

    Private Sub CosToolStripMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles CosToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate Cos Angle---
        If useRadians Then
            ' Cos of 90 degrees comes out near 6.1E-17 rather than 0, because π / 2 is not exact
            ' in a Double; a set number of decimal places rounds it to 0.
            fBufferData = System.Math.Cos(fInputData)
        Else : fBufferData = System.Math.Cos(fInputData * Math.PI / 180)
        End If

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <CosX> " & txtFunctionBuffer, True)

    End Sub

    Private Sub TanToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles TanToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate Tan Angle---
        If useRadians Then
            ' Tan of 90 degrees gives a very large finite number, about 1.6E16, rather than an
            ' error, for the same reason.
            fBufferData = System.Math.Tan(fInputData)
        Else : fBufferData = System.Math.Tan(fInputData * Math.PI / 180)
        End If

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <TanX> " & txtFunctionBuffer, True)

    End Sub

    Private Sub ASinToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ASinToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate Inverse-Sin Angle---
        If useRadians Then
            ' The inverse functions work the other way round: Math.Asin returns radians, which
            ' degree mode converts to degrees afterwards, so 0.5 gives about 30. Inputs outside -1
            ' to 1 give NaN.
            fBufferData = System.Math.Asin(fInputData)
        Else : fBufferData = System.Math.Asin(fInputData) * 180 / Math.PI
        End If

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <ASinX> " & txtFunctionBuffer, True)

    End Sub

    Private Sub ACosToolStripMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles ACosToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate Inverse-Cos Angle---
        If useRadians Then
            ' Acos has the same -1 to 1 range; 0 gives π / 2 radians, shown as about 90 in degree
            ' mode.
            fBufferData = System.Math.Acos(fInputData)
        Else : fBufferData = System.Math.Acos(fInputData) * 180 / Math.PI
        End If

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <ACosX> " & txtFunctionBuffer, True)

    End Sub

    Private Sub ATanToolStripMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles ATanToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate Inverse-Tan Angle---
        If useRadians Then
            ' Atan accepts any finite input, so it does not produce NaN the way Asin and Acos can;
            ' 1 gives about 45 in degree mode.
            fBufferData = System.Math.Atan(fInputData)
        Else : fBufferData = System.Math.Atan(fInputData) * 180 / Math.PI
        End If

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <ATanX> " & txtFunctionBuffer, True)

    End Sub

    Private Sub PiToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles PiToolStripMenuItem.Click

        txtBuffer = ""
        ' π goes straight to txtFunctionBuffer, without rounding and without a fetch. txtBuffer is
        ' emptied, so digits typed before it drop out of the calculation even though they stay on
        ' screen.
        txtFunctionBuffer = Math.PI
        '---store in the running total---
        addTextToScreen(txtFunctionBuffer, True)

    End Sub

    Private Sub LogELnToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles LogELnToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate natural log---
        fBufferData = System.Math.Log(fInputData)

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            ' Math.Log of 0 gives negative infinity and of a negative input gives NaN, and
            ' Math.Round leaves both unchanged.
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <LogE> " & txtFunctionBuffer, True)

    End Sub

    Private Sub Log10ToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Log10ToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate base 10 log---
        fBufferData = System.Math.Log10(fInputData)

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            ' Log10 shares those cases: 0 gives negative infinity and negative inputs give NaN.
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <Log10> " & txtFunctionBuffer, True)

    End Sub

    Private Sub SqRootToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SqRootToolStripMenuItem.Click

        Dim fInputData As Double
        Dim fBufferData As Double

        '---get running total---
        fInputData = FetchInputData()

        '---calculate square root---
        fBufferData = System.Math.Sqrt(fInputData)

        '---round result to number of decimal places---
        If DecimalPlacesSet Then
            ' Math.Sqrt of a negative input gives NaN rather than raising an error.
            fBufferData = Math.Round(fBufferData, DecimalPlaces)
        End If

        '---store in the running total---
        txtBuffer = ""
        txtFunctionBuffer = fBufferData
        addTextToScreen(" <SqR> " & txtFunctionBuffer, True)

    End Sub

    Private Sub DecToHexToolStripMenuItem_Click( _
       ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles DecToHexToolStripMenuItem.Click

        Dim fInputData As Double
        Dim hexText As String

        '---get running total---
        fInputData = FetchInputData()

        '---convert to hexadecimal---
        hexText = Hex(fInputData)

        '---store in the running total---
        txtBuffer = ""
        ' Hex rounds the Double to a whole number first, so 255.4 gives "FF". The screen shows the
        ' hex text; the stored result is the whole number it stands for, so the next fetch reads 255.
        txtFunctionBuffer = CLng(fInputData)
        ' The printed hex digits are for display only; digits typed next start a fresh entry in
        ' the empty txtBuffer, so the hex text is not read back.
        addTextToScreen(" <Hex> " & hexText, True)

    End Sub

    Private Sub HexToDecToolStripMenuItem_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles HexToDecToolStripMenuItem.Click

        ' Runs only when the transcript has text but converts txtBuffer, because convertHexToDec
        ' reads that buffer; with text on screen and nothing being typed, the result is 0. The
        ' value lands in txtFunctionBuffer before txtBuffer is emptied, the order the conversion
        ' needs.
        If txtScreen.Text <> "" Then
            txtFunctionBuffer = convertHexToDec(Me.txtScreen.Text)
            addTextToScreen(" <HexD> " & txtFunctionBuffer, True)
            txtBuffer = ""
        End If

    End Sub

    ''' <summary>
    ''' Treats txtBuffer, not its argument, as hex, starting with the most significant digit: each
    ''' digit is weighted by 16 to the power of the number of digits after it, so "1F" gives 1 × 16
    ''' + 15 = 31. Digits 0 to 9 and uppercase A to F are read, and an empty buffer gives 0.
    ''' </summary>
    Private Function convertHexToDec(ByVal ScreenText) As Object

        Dim i As Integer
        Dim j As Integer
        Dim lenScreenRHS As Integer
        Dim textLHS As String
        Dim textRHS As String

        '---covert current screen to dec---
        ScreenText = txtBuffer
        i = 0 : lenScreenRHS = Len(ScreenText)

        Do While lenScreenRHS > 0

            textLHS = Strings.Left(ScreenText, 1)
            textRHS = Strings.Right(ScreenText, lenScreenRHS - 1)

            Select Case textLHS

                Case "A"
                    j = 10
                Case "B"
                    j = 11
                Case "C"
                    j = 12
                Case "D"
                    j = 13
                Case "E"
                    j = 14
                Case "F"
                    j = 15
                Case Else
                    j = Int(textLHS)

            End Select

            ' The sum is kept in an Integer, so entries worth more than 2,147,483,647, from
            ' 80000000 upward, fail with an overflow on this assignment.
            i = i + (j * 16 ^ (lenScreenRHS - 1))
            ' Dropping the leading character shortens the remaining text, which lowers the next
            ' digit's weight and ends the loop when the length reaches zero.
            ScreenText = textRHS : lenScreenRHS = Len(ScreenText)

        Loop

        Return i

    End Function

    '---conversions---
    Private Sub ConvertToolStripMenuItem_DropDownItemClicked( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles ConvertToolStripMenuItem.DropDownItemClicked

        Dim clickedText As String
        clickedText = e.ClickedItem.Text

        '---multipliers conversions---
        If clickedText.Contains("<") And clickedText.Contains(">") Then
            ' Entries whose text contains both < and > are conversions. The old check mark is
            ' cleared before the new conversion runs, then the tick moves to the clicked entry;
            ' checkedConversionItem must already refer to an item on the first such click.
            checkedConversionItem.Checked = False 'switch off last checked menu item
            ConvertCurrentBuffer(clickedText) 'run code if a new is selected
            checkedConversionItem = e.ClickedItem 'store clicked element
            checkedConversionItem.Checked = True 'switch on new checked menu item

            '---reverse conversion flag---
        ElseIf clickedText = "Reverse Conversion" Then
            ' Reverse Conversion toggles bReverseConversion together with its check mark and the
            ' RevC status label; any other entry is ignored here.
            If bReverseConversion Then
                '---reverse conversion flag---
                ReverseConversionToolStripMenuItem.Checked = False
                bReverseConversion = False
                ToolStripStatusLabelReverseConversion.Text = ""
            Else
                ReverseConversionToolStripMenuItem.Checked = True
                bReverseConversion = True
                ToolStripStatusLabelReverseConversion.Text = "RevC"
            End If
        End If

    End Sub

End Class
