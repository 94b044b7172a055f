' Clears the given flags from a file-attribute set by masking with their complement.
Imports System.IO

Module ContentPrep

    Public Function RemoveAttribute(attributes As FileAttributes, attributesToRemove _
        As FileAttributes) As FileAttributes

        Return attributes And (Not attributesToRemove)

    End Function


End Module
