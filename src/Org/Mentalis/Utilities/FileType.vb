' Holds one file type's extension, names, content type, icon location and index, and its
' associated command list.
Option Explicit On
Namespace Org.Mentalis.Utilities

    Structure FileType
        Public Commands As CommandList
        Public Extension As String
        Public ProperName As String
        Public FullName As String
        Public ContentType As String
        Public IconPath As String
        Public IconIndex As Short
    End Structure

End Namespace
