''' <summary>
''' Declares a form class with no members, handlers or behaviour.
''' </summary>
Public Class VolumesForm

End Class
