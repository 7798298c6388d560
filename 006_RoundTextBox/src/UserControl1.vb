' Declares an empty class visible only within its own assembly.
Option Strict Off

Friend Class UserControl1

End Class
