' TEMPORARY compile placeholder: replaced by the real dialog forms (issue 5). Delete this file then.
Public Class MessageQs
    Inherits System.Windows.Forms.Form
    Public UserMInfo As New System.Windows.Forms.Label
End Class
Public Class MessageQc
    Inherits System.Windows.Forms.Form
    Public UserMInfo As New System.Windows.Forms.Label
End Class
Public Class MessageW
    Inherits System.Windows.Forms.Form
    Public UserMInfo As New System.Windows.Forms.Label
End Class
Public Class MessageWs
    Inherits System.Windows.Forms.Form
    Public UserMInfo As New System.Windows.Forms.Label
End Class
Public Class MessageWq
    Inherits System.Windows.Forms.Form
    Public UserMInfo As New System.Windows.Forms.Label
End Class
Public Class PasswordEntry
    Inherits System.Windows.Forms.Form
End Class
Public Class TransHints1
    Inherits System.Windows.Forms.Form
End Class
Public Class TransHints2
    Inherits System.Windows.Forms.Form
End Class
