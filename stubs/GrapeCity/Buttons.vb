' GrapeCity PlusPak のボタン・ラベル（GrapeCity.Win.Buttons）の代替。
' GcLabel は Label、GcButton は Button、GcCheckBox は CheckBox をそのまま基底にし、
' 呼び出し側が設定するプロパティ（文字配置など）だけを足す。

Imports GrapeCity.Win.Common

Namespace GrapeCity.Win.Buttons

    ''' <summary>ラベル。TextHAlign / TextVAlign を Label.TextAlign に反映する</summary>
    Public Class GcLabel
        Inherits Label

        Private m_enmHAlign As Global.GrapeCity.Win.Common.TextHAlign = Global.GrapeCity.Win.Common.TextHAlign.Left
        Private m_enmVAlign As Global.GrapeCity.Win.Common.TextVAlign = Global.GrapeCity.Win.Common.TextVAlign.Top
        Private m_enmEllipsis As Global.GrapeCity.Win.Common.EllipsisMode

        ''' <summary>
        ''' AutoShrink, CharSpacing and WrapMode are only stored and never change drawing here. The
        ''' library's GcLabel uses them to shrink the font to fit, space characters and wrap text.
        ''' </summary>
        Public Property AutoShrink As Boolean
        Public Property CharSpacing As Integer
        Public Property WrapMode As TextWrapMode

        Public Property TextHAlign As Global.GrapeCity.Win.Common.TextHAlign
            Get
                Return m_enmHAlign
            End Get
            Set(value As Global.GrapeCity.Win.Common.TextHAlign)
                m_enmHAlign = value
                UpdateTextAlign()
            End Set
        End Property

        Public Property TextVAlign As Global.GrapeCity.Win.Common.TextVAlign
            Get
                Return m_enmVAlign
            End Get
            Set(value As Global.GrapeCity.Win.Common.TextVAlign)
                m_enmVAlign = value
                UpdateTextAlign()
            End Set
        End Property

        ''' <summary>収まらない文字の末尾を「…」にするか</summary>
        Public Property EllipsisMode As Global.GrapeCity.Win.Common.EllipsisMode
            Get
                Return m_enmEllipsis
            End Get
            Set(value As Global.GrapeCity.Win.Common.EllipsisMode)
                m_enmEllipsis = value
                Me.AutoEllipsis = (value <> Global.GrapeCity.Win.Common.EllipsisMode.None)
            End Set
        End Property

        ''' <summary>均等割り付けは中央寄せ、Near は上寄せとして表す</summary>
        Private Sub UpdateTextAlign()
            Dim nCol As Integer
            Select Case m_enmHAlign
                Case Global.GrapeCity.Win.Common.TextHAlign.Right : nCol = 2
                Case Global.GrapeCity.Win.Common.TextHAlign.Center, Global.GrapeCity.Win.Common.TextHAlign.Distribute : nCol = 1
                Case Else : nCol = 0
            End Select
            Dim nRow As Integer
            Select Case m_enmVAlign
                Case Global.GrapeCity.Win.Common.TextVAlign.Middle : nRow = 1
                Case Global.GrapeCity.Win.Common.TextVAlign.Bottom : nRow = 2
                Case Else : nRow = 0
            End Select
            Dim arrAlign(,) As ContentAlignment = {
                {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight},
                {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight},
                {ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}}
            Me.TextAlign = arrAlign(nRow, nCol)
        End Sub
    End Class

    Public Enum TextAdjustment
        Near = 0
        Far = 1
    End Enum

    ''' <summary>文字の回転・効果（値を持つだけ）</summary>
    Public Class RotationTextAppearance
        Public Sub New(enmEffect As TextEffect, enmHAdjust As TextAdjustment, enmVAdjust As TextAdjustment, nAngle As Integer)
            Me.TextEffect = enmEffect
            Me.HorizontalAdjustment = enmHAdjust
            Me.VerticalAdjustment = enmVAdjust
            Me.Angle = nAngle
        End Sub
        Public Property TextEffect As TextEffect
        Public Property HorizontalAdjustment As TextAdjustment
        Public Property VerticalAdjustment As TextAdjustment
        Public Property Angle As Integer
    End Class

    ''' <summary>ボタン</summary>
    Public Class GcButton
        Inherits Button

        Private m_enmFlatStyle As FlatStyleEx = FlatStyleEx.Standard

        Public Property DisabledForeColor As Color
        Public Property TextAppearance As RotationTextAppearance

        Public Shadows Property FlatStyle As FlatStyleEx
            Get
                Return m_enmFlatStyle
            End Get
            Set(value As FlatStyleEx)
                m_enmFlatStyle = value
                ' The chosen FlatStyleEx is only kept for the getter, and the base Button always
                ' draws in Standard style. The library's GcButton draws the chosen flat style.
                MyBase.FlatStyle = System.Windows.Forms.FlatStyle.Standard
            End Set
        End Property
    End Class

    ''' <summary>チェックボックス（CheckBox そのまま）</summary>
    Public Class GcCheckBox
        Inherits CheckBox
    End Class

End Namespace
