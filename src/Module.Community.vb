''' <summary>
''' Declares a module with no members, so it adds nothing when run.
''' </summary>
Module Module_Community
End Module
