' Stand-in for the ImageList ActiveX control (MSComctlLib.ImageList): a component that holds the form's WinForms ImageList.
Namespace VBLibrary
    Public Class VB6ImageList
        Inherits VB6Component

        Private mImageList As ImageList
        Private mMaskColor As Color

        ''' <summary>The WinForms ImageList with the images (the designer builds it beside this component).</summary>
        Public Property ImageList() As ImageList
            Get
                Return mImageList
            End Get
            Set(ByVal value As ImageList)
                mImageList = value
                If value IsNot Nothing AndAlso Not mMaskColor.IsEmpty Then value.TransparentColor = mMaskColor
            End Set
        End Property

        ''' <summary>VB6 MaskColor: the colour shown transparent in the images added to the list.</summary>
        Public Property MaskColor() As Color
            Get
                Return mMaskColor
            End Get
            Set(ByVal value As Color)
                mMaskColor = value
                If mImageList IsNot Nothing Then mImageList.TransparentColor = value
            End Set
        End Property

        ''' <summary>Where a WinForms ImageList is wanted (a tree's or a tool strip's), the list this component holds.</summary>
        Public Shared Widening Operator CType(ByVal value As VB6ImageList) As ImageList
            Return If(value Is Nothing, Nothing, value.ImageList)
        End Operator
    End Class
End Namespace
