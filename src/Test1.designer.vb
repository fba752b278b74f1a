Partial Class Test1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        uans = New String(1) {}
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents MarkAnalysis As System.Windows.Forms.RichTextBox
    Public WithEvents Shape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Analysis As System.Windows.Forms.Panel
    Public WithEvents MarkComments As System.Windows.Forms.RichTextBox
    Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Marking As System.Windows.Forms.Panel
    Public WithEvents EndHigh As System.Windows.Forms.CheckBox
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents QNum1a As System.Windows.Forms.Label
    Public WithEvents QNum2 As System.Windows.Forms.Label
    Public WithEvents TimeLeft1a As System.Windows.Forms.Label
    Public WithEvents TimeLeft2 As System.Windows.Forms.Label
    Public WithEvents TimeLeft1 As System.Windows.Forms.Label
    Public WithEvents QNum1 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.Panel
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents TranslationHint As System.Windows.Forms.RichTextBox
    Public WithEvents Question As System.Windows.Forms.RichTextBox
    Public WithEvents ToggleAnswers As System.Windows.Forms.Button
    Public WithEvents Hints1 As System.Windows.Forms.Button
    Public WithEvents _Subject_14 As System.Windows.Forms.Button
    Public WithEvents _Adjective_4 As System.Windows.Forms.Button
    Public WithEvents _Rest_13 As System.Windows.Forms.Button
    Public WithEvents _Rest_14 As System.Windows.Forms.Button
    Public WithEvents _Adjective_3 As System.Windows.Forms.Button
    Public WithEvents _Dative_13 As System.Windows.Forms.Button
    Public WithEvents _Dative_14 As System.Windows.Forms.Button
    Public WithEvents _Adjective_2 As System.Windows.Forms.Button
    Public WithEvents _Object_13 As System.Windows.Forms.Button
    Public WithEvents _Object_14 As System.Windows.Forms.Button
    Public WithEvents _Adjective_1 As System.Windows.Forms.Button
    Public WithEvents _Adjective_0 As System.Windows.Forms.Button
    Public WithEvents _Rest_12 As System.Windows.Forms.Button
    Public WithEvents _Rest_11 As System.Windows.Forms.Button
    Public WithEvents _Rest_10 As System.Windows.Forms.Button
    Public WithEvents _Rest_9 As System.Windows.Forms.Button
    Public WithEvents _Rest_8 As System.Windows.Forms.Button
    Public WithEvents _Rest_7 As System.Windows.Forms.Button
    Public WithEvents _Rest_6 As System.Windows.Forms.Button
    Public WithEvents _Dative_12 As System.Windows.Forms.Button
    Public WithEvents _Dative_11 As System.Windows.Forms.Button
    Public WithEvents _Dative_10 As System.Windows.Forms.Button
    Public WithEvents _Dative_9 As System.Windows.Forms.Button
    Public WithEvents _Dative_8 As System.Windows.Forms.Button
    Public WithEvents _Dative_7 As System.Windows.Forms.Button
    Public WithEvents _Dative_6 As System.Windows.Forms.Button
    Public WithEvents _Object_10 As System.Windows.Forms.Button
    Public WithEvents _Object_12 As System.Windows.Forms.Button
    Public WithEvents _Object_9 As System.Windows.Forms.Button
    Public WithEvents _Object_11 As System.Windows.Forms.Button
    Public WithEvents _Object_8 As System.Windows.Forms.Button
    Public WithEvents _Object_7 As System.Windows.Forms.Button
    Public WithEvents _Object_6 As System.Windows.Forms.Button
    Public WithEvents _Subject_13 As System.Windows.Forms.Button
    Public WithEvents _Subject_12 As System.Windows.Forms.Button
End Class
