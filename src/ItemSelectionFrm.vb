''' <summary>
''' Declares ItemSelectionFrm; this part of the class adds no members or behaviour.
''' </summary>
Public Class ItemSelectionFrm

End Class
