''' <summary>
''' Declares a module with no members, so it adds nothing when run.
''' </summary>
Module Context_Module
End Module
