Namespace Core.Library.ComboBoxLib
    ''' <summary>
    ''' ComboBoxのコレクション項目
    ''' <remarks>特に追加項目が無ければ、列挙子とVALUEMemberはほぼ同等となる</remarks>
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CComboBoxListItem
        ''' <summary>
        ''' The value is kept as Object so any enum or key can be bound. Callers must cast it back
        ''' to the type they stored.
        ''' </summary>
        Private myValueMember As Object '列挙子で設定される
        Private myDisplayMember As String '表示文字列
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objValueMember"></param>
        ''' <param name="strDisplayMember"></param>
        ''' <remarks></remarks>
        Sub New(ByVal objValueMember As Object, ByVal strDisplayMember As String)
            ' Both values are stored without checks, so Nothing is accepted for either and the
            ' properties return it unchanged.
            myValueMember = objValueMember
            myDisplayMember = strDisplayMember
        End Sub
        ''' <summary>
        ''' コンボボックスのValueMemberに設定する値
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ValueMember() As Object
            Get
                Return myValueMember
            End Get
        End Property
        ''' <summary>
        ''' コンボボックスのDisplayMember
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property DisplayMember() As String
            Get
                Return myDisplayMember
            End Get
        End Property
    End Class
End Namespace
