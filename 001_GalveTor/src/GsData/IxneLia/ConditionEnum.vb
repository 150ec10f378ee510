Imports GalveTor.GsAttribute

Namespace GsData.IxneLia
''' <summary>
''' Groups the condition-related enums. EnumString attaches operator text to members, and the
''' attribute text, not the member name, gives the operator; for example IsGreaterThanValue carries
''' "&lt;".
''' </summary>
Public Class ConditionEnum

    ''' <summary>
    ''' 条件　列挙型
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumCondition
        <EnumString("=")> IsEqual                                       '   =
        <EnumString("<>")> IsNotEqual                                   '   <>
        <EnumString("<")> IsGreaterThanValue                            '   <
        <EnumString("<=")> IsGreaterThanOrEqualToValue                  '   <=
        <EnumString(">")> IsLessThanValue                               '   >
        <EnumString(">=")> IsLessThanOrEqualToValue                     '   >=
        ''' <summary>
        ''' Both match kinds carry the same LIKE text, so code that reads only the attribute cannot
        ''' tell them apart and must check the member itself.
        ''' </summary>
        <EnumString("LIKE")> IsBeforeMatch                              '   前方一致
        <EnumString("LIKE")> IsKeyWordMatch                             '   キーワード一致
    End Enum

    ''' <summary>
    ''' 不等号　列挙型
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumGreaterThanSign
        ''' <summary>
        ''' This list repeats the comparison operators of EnumCondition without the LIKE members.
        ''' </summary>
        <EnumString("=")> IsEqual                           '   =
        <EnumString("<>")> IsNotEqual                       '   <>
        <EnumString("<")> IsGreaterThanValue                '   <
        <EnumString("<=")> IsGreaterThanOrEqualToValue      '   <=
        <EnumString(">")> IsLessThanValue                   '   >
        <EnumString(">=")> IsLessThanOrEqualToValue         '   >=
    End Enum

    ''' <summary>
    ''' Where/Haviing　列挙型
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumWhereType
        ''' <summary>
        ''' Members have no operator text; they only pick between WHERE and HAVING.
        ''' </summary>
        IsWhere
        IsHaving
    End Enum

    ''' <summary>
    ''' 検索タイプ　列挙型
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum EnumSearchType
        ''' <summary>
        ''' Members carry no attribute text, unlike EnumCondition.
        ''' </summary>
        IsBeforeMatch               '   前方一致
        IsKeyWordMatch              '   キーワード一致
        IsFullMatch                 '   完全一致 
    End Enum

End Class
End Namespace
