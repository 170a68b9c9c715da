Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Converts between the Boolean columns of SASConfigDataSet2 and the CheckState that Master's
''' check boxes bind to. The .NET Framework's Binding does this by itself; Mono's asks the type
''' converters, so Master registers this one for CheckState, once.
''' </summary>
Friend Class CheckStateConverter
    Inherits EnumConverter

    Public Sub New()
        MyBase.New(GetType(CheckState))
    End Sub

    Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        Return sourceType Is GetType(Boolean) OrElse MyBase.CanConvertFrom(context, sourceType)
    End Function

    Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
        If TypeOf value Is Boolean Then
            Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function

    Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
        Return destinationType Is GetType(Boolean) OrElse MyBase.CanConvertTo(context, destinationType)
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
        If destinationType Is GetType(Boolean) Then
            Return CType(value, CheckState) = CheckState.Checked
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function

End Class
