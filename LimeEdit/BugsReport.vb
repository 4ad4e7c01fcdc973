''' <summary>
''' Declares the BugsReport class; the code shown gives it no members.
''' </summary>
Public Class BugsReport

End Class
