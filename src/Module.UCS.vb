' Imports System.Math for a module that declares no members, adding nothing when run.
Imports System.Math

Module UCS_Module
End Module
