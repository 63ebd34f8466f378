''' <summary>
''' Declares a module with no members, so it adds nothing when run.
''' </summary>
Module Constitutive_Module
End Module
