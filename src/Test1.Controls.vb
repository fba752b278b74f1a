' Declares the controls of the Test1 form as public WithEvents fields, so any method in the class
' with a Handles clause naming one of them is wired whenever that field is assigned.
Partial Friend Class Test1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field stays Nothing until assigned; reassigning a WithEvents field detaches the
    ''' Handles-bound methods from the old object and attaches them to the new one.
    ''' </summary>
    Public WithEvents _Syntax_1 As System.Windows.Forms.Label
    Public WithEvents _Syntax_4 As System.Windows.Forms.Label
    Public WithEvents _Syntax_3 As System.Windows.Forms.Label
    Public WithEvents _Syntax_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The _Syntax_ labels are distinguished only by their numeric suffixes 0 to 4, and the order
    ''' in which they are declared has no effect, since each is reached by its own name.
    ''' </summary>
    Public WithEvents _Syntax_0 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Quit As System.Windows.Forms.Button
    Public WithEvents TestInfo2 As System.Windows.Forms.Label
    Public WithEvents TestInfo0 As System.Windows.Forms.Label
    Public WithEvents LastScore As System.Windows.Forms.Label
    Public WithEvents Score1 As System.Windows.Forms.Label
    Public WithEvents Score2 As System.Windows.Forms.Label
    Public WithEvents Score2a As System.Windows.Forms.Label
    Public WithEvents Percent As System.Windows.Forms.Label
    Public WithEvents Score1a As System.Windows.Forms.Label
    Public WithEvents LastTotal As System.Windows.Forms.Label
    Public WithEvents Total1 As System.Windows.Forms.Label
    Public WithEvents Total2 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.Panel
    Public WithEvents OK As System.Windows.Forms.Button
    Public WithEvents AnswerUser As System.Windows.Forms.RichTextBox
    Public WithEvents AnswerCorrect As System.Windows.Forms.RichTextBox
    Public WithEvents _Instruct1_1 As System.Windows.Forms.Label
    Public WithEvents _Smiley_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Smiley_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Instruct1_0 As System.Windows.Forms.Label
    ''' <summary>
    ''' RectangleShape is not a Control, so it is drawn only when hosted by a ShapeContainer, the
    ''' type of the last four fields.
    ''' </summary>
    Public WithEvents Shape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Header As System.Windows.Forms.Label
    Public WithEvents HeadBorder As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents MainFrame As System.Windows.Forms.Panel
    Public WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
End Class
