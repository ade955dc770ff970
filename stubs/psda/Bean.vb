' Stand-in for the host program's data container Bean (DRADEVIO.bt.psda.Core.DataContainer.BeanDefine):
' a named set of values, where a value may itself be a Bean; Copy makes a deep copy.
Namespace DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
    <Serializable()>
    Public Class Bean
        Private ReadOnly m_Values As New Dictionary(Of String, Object)

        Public Function GetValue(ByVal key As String) As Object
            Dim value As Object = Nothing
            m_Values.TryGetValue(key, value)
            Return value
        End Function

        Public Function GetValueAsString(ByVal key As String) As String
            Dim value As Object = GetValue(key)
            If value Is Nothing Then Return Nothing
            Return Convert.ToString(value)
        End Function

        Public Function GetValueAsBean(ByVal key As String) As Bean
            Return TryCast(GetValue(key), Bean)
        End Function

        Public Sub SetValue(ByVal key As String, ByVal value As Object)
            m_Values(key) = value
        End Sub

        Public ReadOnly Property Keys As ICollection(Of String)
            Get
                Return m_Values.Keys
            End Get
        End Property

        Public Function Copy() As Object
            Dim result As New Bean
            For Each pair In m_Values
                Dim child As Bean = TryCast(pair.Value, Bean)
                result.m_Values(pair.Key) = If(child Is Nothing, pair.Value, child.Copy())
            Next
            Return result
        End Function
    End Class
End Namespace
