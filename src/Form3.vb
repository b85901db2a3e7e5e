''' <summary>
''' 帮助: shown, not modal, by Form1's title-bar help button. It tells how to use Form1 and never
''' the stored code.
''' </summary>
Public Class Form3

End Class
