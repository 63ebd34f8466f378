' Imports OLE DB, SQL Server Compact and Math namespaces for a module that declares no members.
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports System.Math

Module DynaSimp_Module

End Module
