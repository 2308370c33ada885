''' <summary>
''' Adds no logic; one borderless fill-docked panel makes up the whole window.
''' </summary>
Public Class FormTutorial

End Class
