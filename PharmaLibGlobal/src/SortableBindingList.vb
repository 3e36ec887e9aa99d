''' <summary>
''' 列見出しのクリックで並べ替えできるBindingList（プロパティの値で並べ替える）
''' </summary>
''' <typeparam name="T">要素の型</typeparam>
Public Class SortableBindingList(Of T)
    Inherits BindingList(Of T)

    ''' <summary>
    ''' Sort state reported through the Core overrides below; ApplySortCore sets it and
    ''' RemoveSortCore clears it.
    ''' </summary>
    Private m_bIsSorted As Boolean
    Private m_objSortProperty As PropertyDescriptor
    Private m_enmSortDirection As ListSortDirection = ListSortDirection.Ascending

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 指定リストの要素をコピーして作成する
    ''' </summary>
    ''' <param name="lstItems">要素のリスト</param>
    Public Sub New(ByVal lstItems As IList(Of T))
        ' The items are copied into a new List, so sorting reorders this copy and not the caller's
        ' list, and Items holds a List(Of T) for the cast in ApplySortCore.
        MyBase.New(New List(Of T)(lstItems))
    End Sub

    Protected Overrides ReadOnly Property SupportsSortingCore As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides ReadOnly Property IsSortedCore As Boolean
        Get
            Return m_bIsSorted
        End Get
    End Property

    Protected Overrides ReadOnly Property SortPropertyCore As PropertyDescriptor
        Get
            Return m_objSortProperty
        End Get
    End Property

    Protected Overrides ReadOnly Property SortDirectionCore As ListSortDirection
        Get
            Return m_enmSortDirection
        End Get
    End Property

    ''' <summary>
    ''' 指定プロパティの値で並べ替える（値が IComparable ならその順、それ以外は文字列の順。Nothing は先頭）
    ''' </summary>
    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection)
        ' Items is the wrapped inner list; sorting it directly raises no per-item change events,
        ' and a single Reset is raised afterwards.
        Dim lstItems As List(Of T) = CType(Me.Items, List(Of T))

        ' List.Sort is not stable, so rows with equal keys may swap places. Descending order just
        ' negates the ascending result.
        lstItems.Sort(Function(x, y)
                          Dim nRet As Integer = CompareValues(prop.GetValue(x), prop.GetValue(y))
                          Return If(direction = ListSortDirection.Ascending, nRet, -nRet)
                      End Function)

        m_objSortProperty = prop
        m_enmSortDirection = direction
        m_bIsSorted = True
        ' A Reset with index -1 makes bound controls re-read the whole list.
        OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

    Protected Overrides Sub RemoveSortCore()
        ' The direction field is left as it was, and the items keep their current order.
        m_bIsSorted = False
        m_objSortProperty = Nothing
    End Sub

    ''' <summary>2つの値を比較する</summary>
    Private Shared Function CompareValues(ByVal objX As Object, ByVal objY As Object) As Integer
        If objX Is Nothing AndAlso objY Is Nothing Then Return 0
        If objX Is Nothing Then Return -1
        If objY Is Nothing Then Return 1
        ' IComparable is used only when both values have the same runtime type; for example,
        ' Integer 10 and Integer 9 compare numerically, while an Integer and a Decimal fall
        ' through to the string comparison.
        If TypeOf objX Is IComparable AndAlso objX.GetType() Is objY.GetType() Then
            Return CType(objX, IComparable).CompareTo(objY)
        End If
        ' The string fallback orders text by culture, so "10" comes before "9".
        Return String.Compare(objX.ToString(), objY.ToString(), StringComparison.CurrentCulture)
    End Function

End Class
