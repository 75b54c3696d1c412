' Declares, as a designer-generated partial Windows form, the labels and combo boxes for a
' controls options screen, releases its component container when disposed, and imports the
' kernel32 Sleep function.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is always disposed, even if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose, when disposing is True, and
            ' the null check covers a form that created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtControlsDiagnostics As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtControlsToggleInspect As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtControlsToggleChat As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtControlsFinances As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtControlsStats As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtControlsWorkOrder As ComboBox
    Friend WithEvents txtControlsActionMenu As ComboBox
    Friend WithEvents Label25 As Label

    ''' <summary>
    ''' Sleep blocks the calling thread for the given milliseconds, so calling it on the UI thread
    ''' freezes the form for that long.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" _
 (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' At class level, Dim makes this field Private, and it is visible to the other partial parts
    ''' of this class.
    ''' </summary>
    Dim strLanguage As String

End Class
