' Partial form class that declares shared search strings, a six-element array and counters, builds
' its controls in the constructor, and on disposal releases its component container before the
' base form.
Partial Public Class work
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual Basic gives the upper index, so this holds four strings, indexes 0 to 3.
    ''' </summary>
    Public stringa_cerca(3) As String
    ''' <summary>
    ''' Six elements, indexes 0 to 5.
    ''' </summary>
    Public pum(5) As Pumello_ani
    Private numero_err As Integer = 0
    Private save As Integer = 0
    Public numero_variazioni As Integer = 0
    Public numero_inc As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form override dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
