' Groups a list of captions with a matching list of commands.
Namespace Org.Mentalis.Utilities

#Region " Command List "

    Structure CommandList
        Public Captions As ArrayList
        Public Commands As ArrayList
    End Structure

#End Region

End Namespace
