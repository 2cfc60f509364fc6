' Declares a COM contract for picking colors and for generating output from a source path into a
' destination path with a background color.
Imports System.Drawing
Imports System.Runtime.InteropServices

''' <summary>
''' With no InterfaceType attribute, the interface is exposed as dual, so unlike its neighbours it
''' supports IDispatch late binding as well as the vtable.
''' </summary>
<ComVisible(True)>
<Guid("B8F7FACB-882D-4B5A-A541-1C41D71338A0")>
Public Interface IStyleGen
    ''' <summary>
    ''' Omitting CurrentColor passes 0; colors here cross as Integer values.
    ''' </summary>
    Function DefaultColors(Optional CurrentColor As Integer = 0) As Integer()
    Function PickColor(DefaultColor As Color) As Color
    Function Generate(SourcePath As String, DestinationPath As String, BackgroundColor As Color) As String
End Interface
