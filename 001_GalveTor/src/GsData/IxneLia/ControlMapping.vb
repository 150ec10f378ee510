Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Collections.Generic
Imports System.ComponentModel.Design.Serialization
Imports System.Drawing.Design
Imports System.Windows.Forms
Imports GalveTor.Drawing.Design
Imports GalveTor.Share.ShareMethods

Namespace GsData.IxneLia

    ''' <summary>
    ''' Designer component that keeps a list of control-to-data mappings and one data source object.
    ''' The Add overloads pass this instance to ControlLumpingBindingsAdd.
    ''' </summary>
    Public Class ControlMapping
        Inherits Component

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Content serialization makes the designer write out the list's items rather than assign
        ''' the property, which is needed because the property is read-only.
        ''' </summary>
        <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
     <Description("コントロールとデータソースに指定されたオブジェクトとのバインドに使用するマッピング情報を設定します。")> _
     <Category("MyProperty")> _
     <TypeConverter(GetType(System.ComponentModel.CollectionConverter))> _
     Public ReadOnly Property MappingList As List(Of ControlMappingCollectionItem)
            Get
                ' The list is created on first access, so callers and the designer never receive
                ' Nothing.
                If _MappingList Is Nothing Then _MappingList = New List(Of ControlMappingCollectionItem)
                Return _MappingList
            End Get
        End Property
        Private _MappingList As List(Of ControlMappingCollectionItem) = Nothing

        ''' <summary>
        ''' AttributeProvider borrows the IListSource attributes, so the designer offers its usual
        ''' data source picker for this plain Object property.
        ''' </summary>
        <Category("MyProperty")> _
     <AttributeProvider(GetType(IListSource))> _
     <RefreshProperties(RefreshProperties.Repaint)> _
     <Description("MappingListに従ってコントロールとバインドするソースを指定します。")> _
     Public Property DataSource As Object
            Set
                _DataSource = Value
            End Set
            Get
                Return _DataSource
            End Get
        End Property
        Private _DataSource As Object = Nothing

        Public Sub DataBindingsClear()
            Try
                For Each itm As ControlMappingCollectionItem In Me.MappingList
                    ' Clears every binding on each mapped control, including bindings that were
                    ' not added through this mapping. Items without a control are skipped.
                    If itm.Control IsNot Nothing Then itm.Control.DataBindings.Clear()
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

        Public Sub DataBindingsRemove(ByVal pPropertyName As String)

            Dim bind As Binding = Nothing
            Try
                For Each itm As ControlMappingCollectionItem In Me.MappingList
                    If itm.Control IsNot Nothing Then
                        ' ControlBindingsCollection returns Nothing when no binding exists for
                        ' that property name, so only existing bindings are removed.
                        bind = itm.Control.DataBindings(pPropertyName)
                        If bind IsNot Nothing Then itm.Control.DataBindings.Remove(bind)
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try

        End Sub

        Public Sub DataBindingsAdd()
            ControlLumpingBindingsAdd(Me)
        End Sub
        Public Sub DataBindingsAdd(ByVal pFormattingEnabled As Boolean)
            ControlLumpingBindingsAdd(Me, pFormattingEnabled)
        End Sub
        Public Sub DataBindingsAdd(ByVal pFormattingEnabled As Boolean, ByVal pFormatInfo As IFormatProvider)
            ControlLumpingBindingsAdd(Me, pFormattingEnabled, pFormatInfo)
        End Sub
    End Class

    Public Class ControlMappingCollectionItem
        ''' <summary>
        ''' Public instance members are the ones PropertyName is checked against.
        ''' </summary>
        Public Const PROPERTYNAME_BINDING_FLAGS As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public

        <Category("表示")> _
     Property Name As String
            Set(ByVal value As String)
                ' A value equal to the generated name is stored as empty, so the name keeps
                ' following later changes to Control or DataMember.
                Dim chk As String = CreateItemName()
                If String.Compare(chk, value) = 0 Then
                    _Name = String.Empty
                Else
                    _Name = value
                End If
            End Set
            Get
                If String.IsNullOrEmpty(_Name) Then
                    ' With no explicit name, the name is built from the control and the data
                    ' member; for example txtCode and CODE give txtCode_CODE.
                    Return CreateItemName()
                Else
                    Return _Name
                End If
            End Get
        End Property
        Private _Name As String = String.Empty
        Private Function ShouldSerializeName() As Boolean
            ' The designer persists the name only when it differs from the generated one.
            Return Not String.IsNullOrEmpty(_Name) AndAlso String.Compare(_Name, CreateItemName) <> 0
        End Function
        Protected Sub ResetName()
            _Name = String.Empty
        End Sub

        <Category("コントロール")> _
     Property Control As Windows.Forms.Control
            Set(ByVal value As Windows.Forms.Control)
                ' Assigning a different control clears PropertyName, since a property chosen for
                ' the old control may not exist on the new one.
                If (_Control IsNot value) Then
                    _Control = value
                    ResetPropertyName()
                End If
            End Set
            Get
                Return _Control
            End Get
        End Property
        Private _Control As Windows.Forms.Control = Nothing
        Private Function ShouldSerializeControl() As Boolean
            Return Not (_Control Is Nothing)
        End Function
        Protected Sub ResetControl()
            _Control = Nothing
        End Sub

        <Category("コントロール")> _
     <Editor(GetType(PropertyNameEditor), GetType(UITypeEditor))> _
     Property PropertyName As String
            Set(ByVal value As String)
                ' Null or empty text is accepted without any check, which allows the selection to
                ' be cleared.
                If String.IsNullOrEmpty(value) Then
                    _PropertyName = value
                Else
                    ' Control must be set before a non-empty property name, or an
                    ' ArgumentException is thrown.
                    If Me.Control Is Nothing Then
                        Throw New ArgumentException("ControlプロパティがNullの為、プロパティは存在しません。" + System.Environment.NewLine + "Controlプロパティを選択してください。")
                    End If

                    ' The name is stored only when IsPropertyIsObjectMember accepts it against the
                    ' control with the public instance flags. Otherwise the old value is kept and
                    ' an exception is thrown.
                    If IsPropertyIsObjectMember(Me.Control, value, PROPERTYNAME_BINDING_FLAGS) Then
                        _PropertyName = value
                    Else
                        Throw New ArgumentException("引数の型は無効です。")
                    End If
                End If
            End Set
            Get
                Return _PropertyName
            End Get
        End Property
        Private _PropertyName As String = String.Empty

        Private Function ShouldSerializePropertyName() As Boolean
            Return Not String.IsNullOrEmpty(_PropertyName)
        End Function
        Protected Sub ResetPropertyName()
            _PropertyName = String.Empty
        End Sub

        <Category("データソース")> _
     Public Property DataMember As String
            Get
                Return _DataMember
            End Get
            Set(ByVal value As String)
                _DataMember = value
            End Set
        End Property
        Private _DataMember As String = String.Empty
        Private Function ShouldSerializeColumnName() As Boolean
            Return Not String.IsNullOrEmpty(_DataMember)
        End Function
        Protected Sub ResetColumnName()
            _DataMember = String.Empty
        End Sub

        <Category("バインディングオプション")> _
     <Localizable(False)> _
     <TypeConverter(GetType(StringConverter))> _
     <System.ComponentModel.DefaultValue(CStr(Nothing))> _
     Public Property NullValue As Object
            Get
                Return _NullValue
            End Get
            Set(ByVal value As Object)
                _NullValue = value
            End Set
        End Property
        Private _NullValue As Object = Nothing
        Private Function ShouldSerializeNullValue() As Boolean
            Return Not (_NullValue Is Nothing)
        End Function
        Protected Sub ResetNullValue()
            _NullValue = Nothing
        End Sub

        <Category("バインディングオプション")> _
      Public Property FormatString As String
            Get
                Return _FormatString
            End Get
            Set(ByVal value As String)
                ' Nothing is stored as an empty string, so the getter never returns Nothing.
                If value Is Nothing Then
                    _FormatString = String.Empty
                Else
                    _FormatString = value
                End If
            End Set
        End Property
        Private _FormatString As String = String.Empty
        Private Function ShouldSerializeFormatString() As Boolean
            Return Not String.IsNullOrEmpty(_FormatString)
        End Function
        Protected Sub ResetFormatString()
            _FormatString = String.Empty
        End Sub

        <Category("バインディングオプション")> _
      Public Property DataSourceUpdateMode As DataSourceUpdateMode
            Get
                Return _DataSourceUpdateMode
            End Get
            Set(ByVal value As DataSourceUpdateMode)
                _DataSourceUpdateMode = value
            End Set
        End Property
        ''' <summary>
        ''' OnValidation is the default, and it is not serialized while it is unchanged.
        ''' </summary>
        Private _DataSourceUpdateMode As DataSourceUpdateMode = DataSourceUpdateMode.OnValidation
        Private Function ShouldSerializeDataSourceUpdateMode() As Boolean
            Return _DataSourceUpdateMode <> Windows.Forms.DataSourceUpdateMode.OnValidation
        End Function
        Protected Sub ResetDataSourceUpdateMode()
            _DataSourceUpdateMode = Windows.Forms.DataSourceUpdateMode.OnValidation
        End Sub

        Private Function CreateItemName() As String
            ' "[None]" stands in for a missing control or data member, so the generated name
            ' always has two parts.
            Dim cName As String = "[None]"
            If Me.Control IsNot Nothing Then cName = Me.Control.Name

            Dim coName As String = "[None]"
            If Not String.IsNullOrEmpty(Me.DataMember) Then coName = Me.DataMember

            Return String.Format("{0}_{1}", cName, coName)
        End Function

    End Class

End Namespace
