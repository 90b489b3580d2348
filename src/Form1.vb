''' <summary>
''' The main form that My.MyApplication starts: the FRB board screen, AD.Form1.
''' </summary>
Public Class Form1
    Inherits AD.Form1
End Class
