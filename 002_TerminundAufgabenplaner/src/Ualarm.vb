''' <summary>
''' Declares the class ualarm; this declaration itself adds no members or behavior.
''' </summary>
Public Class ualarm

End Class
