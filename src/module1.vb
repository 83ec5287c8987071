''' <summary>
''' Holds the name the start form asks for, visible project-wide.
''' </summary>
Module module1
    Public subname As String
End Module
