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

    ''' <summary>Each character goes through the form's KeyPress event, as typed keys do.</summary>
    Sub Keys(form As frmKCalculator, text As String)
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c In text
            onKeyPress.Invoke(form, New Object() {New KeyPressEventArgs(c)})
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
