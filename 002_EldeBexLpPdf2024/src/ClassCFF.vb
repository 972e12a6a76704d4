' Declares an empty assembly-internal class with implicit type conversions and late binding
' allowed.
Option Strict Off
Option Explicit On

Friend Class ClassCFF
	
End Class
