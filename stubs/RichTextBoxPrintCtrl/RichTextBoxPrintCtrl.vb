' Stand-in for the outside RichTextBoxPrintCtrl control library, which no package registry serves.
' Form3 shows the communication record in it; every member Form1 calls is RichTextBox's own.
Public Class RichTextBoxPrintCtrl
    Inherits System.Windows.Forms.RichTextBox
End Class
