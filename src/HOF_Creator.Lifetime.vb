' Builds the form's controls when constructed and, on disposal, releases the component container
' before the base form disposes itself.
Partial Public Class HOF_Creator
    Inherits System.Windows.Forms.Form

    Private changepage As Boolean = False
    Private onit As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed if releasing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
