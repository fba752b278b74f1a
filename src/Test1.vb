Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Test1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    ''' <summary>
    ''' ToolTip1 is Public and is not declared WithEvents, so its events cannot be handled with a
    ''' Handles clause.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' A HelpProvider supplies help for a control only after help settings have been given for that
    ''' control.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    ''' <summary>
    ''' This string starts as Nothing, not as an empty string.
    ''' </summary>
    Private rtfheader As String
    Private uans(1) As String
    ''' <summary>
    ''' These Short fields start at 0 and hold only -32768 to 32767. With Visual Basic's default
    ''' overflow checking, going past that range throws an OverflowException rather than wrapping.
    ''' </summary>
    Private anscorr As Short
    Private verbindex As Short
    Private verbrightchar As String
    Private subjectindex As Short
    Private trhint As Short
    ''' <summary>
    ''' Both flags start as False and stay False until some code sets them.
    ''' </summary>
    Private IsInitialized As Boolean
    Private IsClosing As Boolean

End Class
