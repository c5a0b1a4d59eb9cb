' Stand-in for DevExpress.Utils (DevExpress is served by no registry here): the option enums, the
' image options and SvgImage, which holds the SVG bytes that a .resx gives it and draws nothing.
Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum Locations
        [Default]
        Top
        Left
        Bottom
        Right
    End Enum

    Public Enum GroupStyle
        Inherited
        Light
        Title
        Card
    End Enum

    Public Class ImageUri
        Public Property Uri As String
    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Svg.SvgImage
        Public ReadOnly Property ImageUri As New ImageUri
    End Class

End Namespace

Namespace DevExpress.Utils.Svg

    <TypeConverter(GetType(SvgImageConverter))>
    Public Class SvgImage
        Public ReadOnly Property Bytes As Byte()

        Public Sub New(bytes As Byte())
            Me.Bytes = bytes
        End Sub
    End Class

    ''' <summary>Lets a .resx entry of SVG bytes become an SvgImage.</summary>
    Public Class SvgImageConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            If TypeOf value Is Byte() Then Return New SvgImage(CType(value, Byte()))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class

End Namespace
