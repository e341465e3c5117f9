' Keeps the stack trace of an unhandled exception (Form1.UnhandledExceptions); it is not shown.
Public Class FatalError
    Inherits System.Windows.Forms.Form

    Friend errInfo As String
End Class
