''' <summary>
''' Declares an empty class with no members, visible only inside its own assembly.
''' </summary>
Friend Class NM_Info

End Class
