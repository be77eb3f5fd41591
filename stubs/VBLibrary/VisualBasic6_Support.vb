' Stand-in for the VB6 compatibility library's start-up hook and its Screen/Forms objects (VBLibrary can't be had).
Imports System.Linq
Imports VBLibrary

Namespace VisualBasic6_Support
    Public Module VB6Globals
        Public Sub EnsureVB6LibraryInitialization()
            Application.EnableVisualStyles()
        End Sub

        ''' <summary>VB6 Forms: the program's forms open now (the forms of components are not in it).</summary>
        Public ReadOnly Property Forms6() As List(Of VB6Form)
            Get
                Return Application.OpenForms.OfType(Of VB6Form)().ToList()
            End Get
        End Property
    End Module

    ''' <summary>VB6 Screen: the application-wide mouse pointer and the screen size in twips.</summary>
    Public Module Screen6
        Private mMousePointer As VBRUN.MousePointerConstants

        Public Property MousePointer() As VBRUN.MousePointerConstants
            Get
                Return mMousePointer
            End Get
            Set(ByVal value As VBRUN.MousePointerConstants)
                mMousePointer = value
                Application.UseWaitCursor = (value = VBRUN.MousePointerConstants.vbHourglass)
                Cursor.Current = VB6Support.CursorOf(value)
            End Set
        End Property

        Public ReadOnly Property Width() As Single
            Get
                Return VB6Support.PixelsToTwips(Screen.PrimaryScreen.Bounds.Width)
            End Get
        End Property

        Public ReadOnly Property Height() As Single
            Get
                Return VB6Support.PixelsToTwips(Screen.PrimaryScreen.Bounds.Height)
            End Get
        End Property
    End Module
End Namespace
