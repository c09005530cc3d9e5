''' <summary>
''' Declares a class visible only within its assembly, with no members here.
''' </summary>
Friend Class uctlKeys

End Class
