Imports System.Globalization
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main form as the program does, in a current directory that holds a parameter
''' file, and drives it as a user would.
''' </summary>
Module Calculator

    Function Shipped() As String
        Return File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Multipliers.txt"))
    End Function

    ''' <summary>A new folder whose Multipliers.txt holds the given lines.</summary>
    Function NewFolder(ParamArray lines As String()) As String
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "Multipliers.txt"), String.Join(vbLf, lines))
        Return dir
    End Function

    Function Start(Optional dir As String = Nothing) As frmKCalculator
        Environment.CurrentDirectory = If(dir, AppDomain.CurrentDomain.BaseDirectory)
        Dim form As New frmKCalculator()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Each character reaches ButtonEquals, which tidyUp keeps focused, as a typed key's WM_CHAR
    ''' message: first to its PreProcessMessage, as the message loop does, then, when nothing took
    ''' it there, through ProcessKeyMessage, where the form sees it first through KeyPreview.
    ''' </summary>
    Sub Keys(form As frmKCalculator, text As String)
        Dim processKeyMessage = GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c In text
            Dim keyMessage = Message.Create(form.ButtonEquals.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
            If Not form.ButtonEquals.PreProcessMessage(keyMessage) Then processKeyMessage.Invoke(form.ButtonEquals, New Object() {keyMessage})
        Next
    End Sub

    ''' <summary>The number that ends the screen's last line.</summary>
    Function Shown(form As frmKCalculator) As Double
        Dim words = form.txtScreen.Text.TrimEnd().Split(" "c, ChrW(10))
        Return Double.Parse(words(words.Length - 1), CultureInfo.CurrentCulture)
    End Function

    Function Conversion(form As frmKCalculator, name As String) As ToolStripMenuItem
        Return form.ConvertToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text.StartsWith(name))
    End Function

End Module
