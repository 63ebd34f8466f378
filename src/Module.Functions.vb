''' <summary>
''' Declares a module with no members, so it adds nothing when run.
''' </summary>
Module Functions_Module
End Module
