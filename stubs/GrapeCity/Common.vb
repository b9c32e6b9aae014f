' Stand-in for the commercial GrapeCity control suite (InputMan / PlusPak): common types, buttons, bars, resize component.
Imports System.ComponentModel

Namespace GrapeCity.Win.Common

    Public Enum DropDownDirection
        Down
        Up
        Left
        Right
    End Enum

    Public Enum EllipsisMode
        None
        Ellipsis
    End Enum

    Public Enum FlatStyleEx
        Flat
        Popup
        Standard
        System
        Gcxp
    End Enum

    Public Enum TextEffect
        None
        Relief
        Sunken
    End Enum

    Public Enum TextHAlign
        Left
        Center
        Right
        Far
    End Enum

    Public Enum TextVAlign
        Top
        Middle
        Bottom
    End Enum

    Public Enum TextWrapMode
        NoWrap
        WordWrap
        ShrinkAndEllipsis
        CharacterEllipsis
    End Enum

    ''' <summary>立体枠の設定（見た目のみ）</summary>
    Public Class Bevel
        Public Property Color As Color
        Public Property Width As Integer
        Public Property HighlightLight As Integer
        Public Property ShadowDark As Integer

        Public Sub New()
        End Sub

        Public Sub New(clr As Color, nWidth As Integer, nLight As Integer, nDark As Integer)
            Color = clr : Width = nWidth : HighlightLight = nLight : ShadowDark = nDark
        End Sub
    End Class

    ''' <summary>コントロール横に付くボタンの基底</summary>
    Public MustInherit Class SideButtonBase
        Public Property Name As String
        Public Property Parent As Control
    End Class

    ''' <summary>ドロップダウンを開くボタン（GcComboFrame 用）</summary>
    Public Class DropDownButton
        Inherits SideButtonBase
    End Class

End Namespace

Namespace GrapeCity.Win.Buttons

    Public Enum TextAdjustment
        Near
        Center
        Far
    End Enum

    ''' <summary>文字の回転・配置の設定</summary>
    Public Class RotationTextAppearance
        Public Property TextEffect As Common.TextEffect
        Public Property HorizontalAdjustment As TextAdjustment
        Public Property VerticalAdjustment As TextAdjustment
        Public Property Angle As Integer

        Public Sub New(enmEffect As Common.TextEffect, enmH As TextAdjustment, enmV As TextAdjustment, nAngle As Integer)
            TextEffect = enmEffect : HorizontalAdjustment = enmH : VerticalAdjustment = enmV : Angle = nAngle
        End Sub

        ''' <summary>配置を ContentAlignment に変換する</summary>
        Friend Function ToContentAlignment() As ContentAlignment
            Dim nH As Integer = CInt(HorizontalAdjustment)
            Dim nV As Integer = CInt(VerticalAdjustment)
            ' ContentAlignment: 行ごとに Left/Center/Right が 1,2,4 倍、Top/Middle/Bottom が 1,16,256 倍
            Return CType((1 << nH) * (1 << (nV * 4)), ContentAlignment)
        End Function
    End Class

    Public Class GcButton
        Inherits Button
        Implements ISupportInitialize

        Private m_clrDisabledFore As Color = SystemColors.GrayText
        Private m_objTextAppearance As RotationTextAppearance

        ''' <summary>
        ''' In this stub the colour is only stored before a repaint is requested. The base Button
        ''' still draws disabled text greyed in its own system colour, whereas the GrapeCity button
        ''' draws it in this colour.
        ''' </summary>
        Public Property DisabledForeColor As Color
            Get
                Return m_clrDisabledFore
            End Get
            Set(value As Color)
                m_clrDisabledFore = value
                Invalidate()
            End Set
        End Property

        Public Shadows Property FlatStyle As Common.FlatStyleEx
            Get
                Return CType(MyBase.FlatStyle, Common.FlatStyleEx)
            End Get
            Set(value As Common.FlatStyleEx)
                Select Case value
                    Case Common.FlatStyleEx.Gcxp : MyBase.FlatStyle = Windows.Forms.FlatStyle.Standard
                    Case Else : MyBase.FlatStyle = CType(value, Windows.Forms.FlatStyle)
                End Select
            End Set
        End Property

        ''' <summary>
        ''' Only the two adjustments reach the button, through TextAlign. Angle and TextEffect are
        ''' stored but ignored, so text is never rotated or given relief here, unlike the GrapeCity
        ''' button.
        ''' </summary>
        Public Property TextAppearance As RotationTextAppearance
            Get
                Return m_objTextAppearance
            End Get
            Set(value As RotationTextAppearance)
                m_objTextAppearance = value
                If value IsNot Nothing Then TextAlign = value.ToContentAlignment()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GcCheckBox
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property CheckMarkSize As Size

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GcLabel
        Inherits Label
        Implements ISupportInitialize

        Private m_enmH As Common.TextHAlign = Common.TextHAlign.Left
        Private m_enmV As Common.TextVAlign = Common.TextVAlign.Top
        Private m_enmEllipsis As Common.EllipsisMode

        ''' <summary>
        ''' WrapMode and AutoShrink are only stored in this stub and change nothing about how the
        ''' base Label lays out text. The GrapeCity label wraps and shrinks text by them.
        ''' </summary>
        Public Property WrapMode As Common.TextWrapMode
        Public Property AutoShrink As Boolean

        Public Property EllipsisMode As Common.EllipsisMode
            Get
                Return m_enmEllipsis
            End Get
            Set(value As Common.EllipsisMode)
                m_enmEllipsis = value
                AutoEllipsis = (value <> Common.EllipsisMode.None)
            End Set
        End Property

        Public Property TextHAlign As Common.TextHAlign
            Get
                Return m_enmH
            End Get
            Set(value As Common.TextHAlign)
                m_enmH = value
                ApplyAlign()
            End Set
        End Property

        Public Property TextVAlign As Common.TextVAlign
            Get
                Return m_enmV
            End Get
            Set(value As Common.TextVAlign)
                m_enmV = value
                ApplyAlign()
            End Set
        End Property

        Private Sub ApplyAlign()
            Dim nH As Integer
            Select Case m_enmH
                Case Common.TextHAlign.Left : nH = 0
                Case Common.TextHAlign.Center : nH = 1
                Case Else : nH = 2
            End Select
            TextAlign = CType((1 << nH) * (1 << (CInt(m_enmV) * 4)), ContentAlignment)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Win.Bars

    ''' <summary>トラックバーのつまみ（Value は先頭のつまみがトラックバーの値になる）</summary>
    Public Class Thumb
        Public Property Name As String
        Public Property Value As Integer
    End Class

    Public Class GcTrackBar
        Inherits TrackBar

        Private ReadOnly m_lstThumbs As New ThumbCollection(Me)

        Public ReadOnly Property Thumbs As ThumbCollection
            Get
                Return m_lstThumbs
            End Get
        End Property

        Public Property TickTextStyle As TickStyle

        Public Class ThumbCollection
            Inherits List(Of Thumb)
            Private ReadOnly m_owner As GcTrackBar

            Friend Sub New(owner As GcTrackBar)
                m_owner = owner
            End Sub

            ''' <summary>
            ''' Only the first thumb's value is applied, and only when the list was empty before
            ''' this call. Later thumbs, and later changes to any Thumb.Value, never reach the
            ''' single-thumb TrackBar, unlike the GrapeCity trackbar, which shows every thumb.
            ''' </summary>
            Public Shadows Sub AddRange(arr As IEnumerable(Of Thumb))
                Dim bFirst As Boolean = (Count = 0)
                MyBase.AddRange(arr)
                ' 最初のつまみの値をトラックバーへ反映する
                If bFirst AndAlso Count > 0 Then
                    m_owner.Value = Math.Max(m_owner.Minimum, Math.Min(m_owner.Maximum, Me(0).Value))
                End If
            End Sub
        End Class
    End Class

End Namespace

Namespace GrapeCity.Win.Components

    ''' <summary>対象フォームの大きさに合わせて子コントロールの位置・大きさ・フォントを拡縮する</summary>
    Public Class GcResize
        Inherits Component
        Implements ISupportInitialize

        Private Class BaseInfo
            Public Bounds As Rectangle
            Public FontSize As Single
        End Class

        Private m_ctlTarget As Control
        Private m_szBase As Size
        Private m_dFactor As Double = 1.0R
        Private m_bInit As Boolean
        Private m_bApplying As Boolean
        Private ReadOnly m_dicBase As New Dictionary(Of Control, BaseInfo)
        Private m_lstBefore As HashSet(Of Control)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property KeepAspectRatio As Boolean
        Public Property MinimumFactor As Double = 0.1R
        Public ReadOnly Property ResizePolicies As New List(Of Object)

        Public Property Target As Control
            Get
                Return m_ctlTarget
            End Get
            Set(value As Control)
                If m_ctlTarget IsNot Nothing Then RemoveHandler m_ctlTarget.Resize, AddressOf Target_Resize
                m_ctlTarget = value
                m_dicBase.Clear()
                If m_ctlTarget IsNot Nothing Then
                    AddHandler m_ctlTarget.Resize, AddressOf Target_Resize
                    If Not m_bInit Then Register()
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_bInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_bInit = False
            If m_ctlTarget IsNot Nothing Then Register()
        End Sub

        ''' <summary>これから追加するコントロールを後で登録するため、現在のコントロールを控える</summary>
        Public Sub BeginAddControls()
            If m_ctlTarget Is Nothing Then Throw New ArgumentNullException("Target")
            m_lstBefore = New HashSet(Of Control)(AllControls(m_ctlTarget))
        End Sub

        ''' <summary>BeginAddControls 以降に追加されたコントロールを現在の倍率で登録する</summary>
        Public Sub EndAddControls()
            If m_ctlTarget Is Nothing Then Throw New ArgumentNullException("Target")
            For Each ctl In AllControls(m_ctlTarget)
                If (m_lstBefore Is Nothing OrElse Not m_lstBefore.Contains(ctl)) AndAlso Not m_dicBase.ContainsKey(ctl) Then
                    AddBase(ctl, m_dFactor)
                End If
            Next
            m_lstBefore = Nothing
        End Sub

        Private Sub Register()
            m_dicBase.Clear()
            m_dFactor = 1.0R
            m_szBase = m_ctlTarget.ClientSize
            For Each ctl In AllControls(m_ctlTarget)
                AddBase(ctl, 1.0R)
            Next
        End Sub

        Private Sub AddBase(ctl As Control, dFactor As Double)
            Dim r = ctl.Bounds
            m_dicBase(ctl) = New BaseInfo With {
                .Bounds = New Rectangle(CInt(r.X / dFactor), CInt(r.Y / dFactor), CInt(r.Width / dFactor), CInt(r.Height / dFactor)),
                .FontSize = CSng(ctl.Font.Size / dFactor)}
            AddHandler ctl.Disposed, Sub(s, e) m_dicBase.Remove(CType(s, Control))
        End Sub

        Private Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
            For Each ctl As Control In parent.Controls
                Yield ctl
                For Each child In AllControls(ctl)
                    Yield child
                Next
            Next
        End Function

        Private Sub Target_Resize(sender As Object, e As EventArgs)
            If m_bInit OrElse m_bApplying OrElse m_szBase.Width <= 0 OrElse m_szBase.Height <= 0 Then Return
            Dim sz = m_ctlTarget.ClientSize
            If sz.Width <= 0 OrElse sz.Height <= 0 Then Return
            Dim dX As Double = sz.Width / m_szBase.Width
            Dim dY As Double = sz.Height / m_szBase.Height
            If KeepAspectRatio Then
                dX = Math.Min(dX, dY) : dY = dX
            End If
            dX = Math.Max(dX, MinimumFactor) : dY = Math.Max(dY, MinimumFactor)
            Dim dFactorNow As Double = m_dFactor
            m_dFactor = Math.Min(dX, dY)

            m_bApplying = True
            m_ctlTarget.SuspendLayout()
            Try
                For Each kv In m_dicBase.ToList()
                    Dim ctl = kv.Key
                    Dim b = kv.Value
                    If ctl.IsDisposed Then Continue For
                    Dim dFont = CSng(Math.Max(1.0R, b.FontSize * m_dFactor))
                    If Math.Abs(ctl.Font.Size - dFont) > 0.01 Then ctl.Font = New Font(ctl.Font.FontFamily, dFont, ctl.Font.Style, ctl.Font.Unit, ctl.Font.GdiCharSet)
                    If ctl.Dock = DockStyle.None AndAlso Not (TypeOf ctl Is Form) Then
                        ctl.Bounds = New Rectangle(CInt(b.Bounds.X * dX), CInt(b.Bounds.Y * dY), CInt(b.Bounds.Width * dX), CInt(b.Bounds.Height * dY))
                    End If
                    ' 各ポリシー（ResizeControl(ctl, 現在の倍率, 新しい倍率) を持つ）がコントロール内部を拡縮する
                    For Each objPolicy In ResizePolicies
                        objPolicy.ResizeControl(ctl, dFactorNow, m_dFactor)
                    Next
                Next
            Finally
                m_ctlTarget.ResumeLayout()
                m_bApplying = False
            End Try
        End Sub
    End Class

End Namespace
