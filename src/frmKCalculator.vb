' Declares the calculator form's designer-side state. Dispose releases the designer's component
' container before the base form cleans up. One menu item is declared for event handling. The
' remaining fields are per-instance state shared across this partial class, and none of them is
' assigned here.
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports _lanvidor.Optionsfrm
Imports System.Media
Imports _lanvidor.FuelConverter

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKCalculator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on managed disposal, and the field stays Nothing when the
        ' designer created no components, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whether or not components existed, so the form's own cleanup is
        ' never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to this item's events.
    ''' </summary>
    Friend WithEvents LaunchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Every field starts at its type's default: Nothing for strings and the menu item, 0 for
    ''' numbers, and False for flags.
    ''' </summary>
    Dim txtBuffer As String
    Dim txtFunctionBuffer As String
    Dim OperationRunning As Boolean
    Dim RunningTotal As Double
    Dim iEntryCount As Integer
    Dim DecimalPlaces As Integer
    Dim DecimalPlacesSet As Boolean
    Dim Answer As Integer
    Dim Memory As Double
    Dim useRadians As Boolean
    Dim bReverseConversion As Boolean
    Dim LastUsedConversion As String
    Dim checkedConversionItem As ToolStripMenuItem
    Dim myFileContents As String
    Dim CalcOn As Boolean
    Dim TextOn As Boolean
    Dim StoredFilePathTXT As String
    Dim ReloadMyTXTfile As Boolean
    Dim findText As String
    Dim replaceText As String
    Dim replaceTextOperation As Boolean
    Dim textBeforeReplace As String
    Dim keypadHidden As Boolean

End Class
