' Declares the MainBoard class, which adds no members in this code.
Imports System.Windows.Forms.Integration

Public Class MainBoard

End Class
