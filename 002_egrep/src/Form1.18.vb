Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Members that the form calls and that no file of the first commit writes. Until each is written
    ' from its job, it does nothing, so the program compiles and its other jobs run.

End Class
