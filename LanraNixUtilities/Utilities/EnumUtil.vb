Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace Utilities

    Public Module EnumUtil

        <Extension()>
        Public Function GetEnumDescription(ByVal value As [Enum]) As String
            ' The member is looked up by its name. A combined flags value, or a number with no
            ' member, has no such field, so its ToString text is returned instead.
            Dim field As FieldInfo = value.GetType().GetField(value.ToString())
            If field Is Nothing Then Return value.ToString()
            Dim attr = field.GetCustomAttribute(Of DescriptionAttribute)()
            Return If(attr Is Nothing, value.ToString(), attr.Description)
        End Function

        Public Function GetListEnumDescriptions(Of T)() As List(Of KeyValuePair(Of T, String))
            Dim list As New List(Of KeyValuePair(Of T, String))
            ' Distinct drops repeated values, so members that share a value appear once, under the
            ' name ToString gives that value.
            For Each v As T In [Enum].GetValues(GetType(T)).Cast(Of T)().Distinct()
                list.Add(New KeyValuePair(Of T, String)(v, GetEnumDescription(CType(CObj(v), [Enum]))))
            Next
            Return list
        End Function

    End Module

End Namespace
