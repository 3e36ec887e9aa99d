' GrapeCity PlusPak のトラックバー（GrapeCity.Win.Bars）、自動リサイズ部品（GrapeCity.Win.Components）、
' カレンダー（GrapeCity.Win.Calendar）、および PlusPak 名前空間（GrapeCity.Win.PlusPak*）の代替。

Namespace GrapeCity.Win.Bars

    ''' <summary>つまみ（GcTrackBar の値を表す）</summary>
    Public Class Thumb
        Friend m_ctlOwner As GcTrackBar
        Private m_nValue As Integer

        Public Property Name As String = ""

        Public Property Value As Integer
            Get
                Return If(m_ctlOwner Is Nothing, m_nValue, m_ctlOwner.Value)
            End Get
            Set(value As Integer)
                m_nValue = value
                If m_ctlOwner IsNot Nothing Then m_ctlOwner.Value = value
            End Set
        End Property
    End Class

    Public Class ThumbValueChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' トラックバー（TrackBar を基底にし、つまみは1つ）。Value は範囲内に丸めて受け付け、
    ''' 値が変わるたびに（ドラッグでもコードからでも）ThumbValueChanged を起こす。
    ''' </summary>
    Public Class GcTrackBar
        Inherits TrackBar

        Private ReadOnly m_colThumbs As Global.GrapeCity.Win.Common.GcItemCollection(Of Thumb)

        Public Event ThumbValueChanged As EventHandler(Of ThumbValueChangedEventArgs)

        Public Sub New()
            MyBase.New()
            m_colThumbs = New Global.GrapeCity.Win.Common.GcItemCollection(Of Thumb)(
                Sub(t As Thumb)
                    t.m_ctlOwner = Me
                    Me.Value = t.Value
                End Sub)
            AddHandler Me.ValueChanged, Sub(sender As Object, e As EventArgs) RaiseEvent ThumbValueChanged(Me, New ThumbValueChangedEventArgs)
        End Sub

        Public ReadOnly Property Thumbs As Global.GrapeCity.Win.Common.GcItemCollection(Of Thumb)
            Get
                Return m_colThumbs
            End Get
        End Property

        Public Property TickTextStyle As TickStyle

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Min(Me.Maximum, Math.Max(Me.Minimum, value))
            End Set
        End Property

        ''' <summary>目盛り間隔（0 以下は 1 として扱う）</summary>
        Public Shadows Property TickFrequency As Integer
            Get
                Return MyBase.TickFrequency
            End Get
            Set(value As Integer)
                MyBase.TickFrequency = Math.Max(1, value)
            End Set
        End Property

    End Class

End Namespace

Namespace GrapeCity.Win.Components

    ''' <summary>フォームの拡大縮小に合わせてコントロールを伸縮する部品。伸縮はせず、設定を持つだけ</summary>
    Public Class GcResize
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Target As Control
        Public Property KeepAspectRatio As Boolean
        Public Property MinimumFactor As Double

        ''' <summary>
        ''' BeginAddControls and EndAddControls are empty, and Target, KeepAspectRatio and
        ''' MinimumFactor are only stored. No control is ever scaled here, so resizing a form leaves
        ''' its controls as laid out. PlusPak's GcResize instead rescales the controls it manages as
        ''' the target form's size changes.
        ''' </summary>
        Public Sub BeginAddControls()
        End Sub

        Public Sub EndAddControls()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Win.Calendar

    ''' <summary>カレンダー（MonthCalendar そのまま）</summary>
    Public Class GcCalendar
        Inherits MonthCalendar
    End Class

End Namespace

Namespace GrapeCity.Win.PlusPak

    ''' <summary>名前空間 GrapeCity.Win.PlusPak を Imports できるようにするための型（呼び出し側はこの名前空間の型を使わない）</summary>
    Public NotInheritable Class PlusPakInfo
        Private Sub New()
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Win.PlusPak.Components

    ''' <summary>名前空間 GrapeCity.Win.PlusPak.Components を Imports できるようにするための型</summary>
    Public NotInheritable Class PlusPakComponentsInfo
        Private Sub New()
        End Sub
    End Class

End Namespace
