' GrapeCity の共通定義（GrapeCity.Win.Common）の代替。
' ラベル等の文字配置の列挙体と Bevel、それにこのスタブ内で共用するコレクションだけを持つ。

Namespace GrapeCity.Win.Common

    ''' <summary>横方向の文字配置（Distribute は均等割り付けだが中央寄せで表示する）</summary>
    Public Enum TextHAlign
        Left = 0
        Right = 1
        Center = 2
        Distribute = 3
    End Enum

    ''' <summary>縦方向の文字配置（Near は上寄せとして扱う）</summary>
    Public Enum TextVAlign
        Top = 0
        Bottom = 1
        Middle = 2
        Near = 3
    End Enum

    Public Enum TextWrapMode
        NoWrap = 0
        WordEllipsis = 1
    End Enum

    Public Enum TextEffect
        Flat = 0
    End Enum

    Public Enum FlatStyleEx
        Standard = 0
    End Enum

    Public Enum EllipsisMode
        None = 0
        LastCharacterEllipsis = 1
    End Enum

    ''' <summary>セルの立体枠（値を持つだけ）</summary>
    Public Class Bevel
        ''' <summary>
        ''' The inner and outer arguments are dropped in this stub and only the color and width are
        ''' kept, while the library's bevel is built from all four values.
        ''' </summary>
        Public Sub New(clrColor As Color, nWidth As Integer, nInner As Integer, nOuter As Integer)
            Me.Color = clrColor
            Me.Width = nWidth
        End Sub
        Public Property Color As Color
        Public Property Width As Integer
    End Class

    ''' <summary>
    ''' AddRange と整数インデクサを持つコレクション。要素が追加/削除されるたびに持ち主へ知らせる
    ''' （このスタブの各部品の Columns / Rows / Fields / SideButtons などで共用）。
    ''' </summary>
    Public Class GcItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly m_actAdded As Action(Of T)
        Private ReadOnly m_actChanged As Action

        Friend Sub New(Optional actAdded As Action(Of T) = Nothing, Optional actChanged As Action = Nothing)
            m_actAdded = actAdded
            m_actChanged = actChanged
        End Sub

        Public Sub AddRange(arrItems() As T)
            If arrItems Is Nothing Then Exit Sub
            For Each item As T In arrItems
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If m_actAdded IsNot Nothing Then m_actAdded(item)
            If m_actChanged IsNot Nothing Then m_actChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            If m_actAdded IsNot Nothing Then m_actAdded(item)
            If m_actChanged IsNot Nothing Then m_actChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If m_actChanged IsNot Nothing Then m_actChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If m_actChanged IsNot Nothing Then m_actChanged()
        End Sub
    End Class

End Namespace
