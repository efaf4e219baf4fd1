' A TabControl that paints itself, with fixed 96x42 tabs, a border around the page area, filled
' headers and optional number labels. OnPaint lets the base class paint first. DrawTabControl then
' covers the client area with the parent's back color, outlines the page and calls DrawTabHeader
' for each tab inside a clip. The style properties feed painting: setting TabColor also derives
' InactiveTabColor, and the setters that call Invalidate trigger a repaint.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' TabControlに関する処理を定義
''' </summary>
''' <remarks>Style(bodercolor,tabcolor,showtabnumbers)
''' </remarks>
Public Class MTabControl
    Inherits TabControl

    ''' <summary>
    ''' タブコントロールの枠線色設定。
    ''' </summary>
    ''' <remarks>タブコントロールの枠線色設定を行う。</remarks>
    Private _BorderColor As Color = SystemColors.ControlDark

    ''' <summary>
    ''' タブコントロールの非選択タブ色設定。
    ''' </summary>
    ''' <remarks>タブコントロールの非選択タブ色設定を行う。</remarks>
    Private _InactiveTabColor As Color = Color.FromArgb(208, 208, 208)

    ''' <summary>
    ''' タブコントロールのタブ色設定。
    ''' </summary>
    ''' <remarks>タブコントロールのタブ色設定を行う。</remarks>
    Private _TabColor As Color = SystemColors.Control

    ''' <summary>
    ''' タブコントロールのタブ番号表示。
    ''' </summary>
    ''' <remarks>タブコントロールのタブ番号表示を行う。</remarks>
    Private _ShowTabNumbers As Boolean = False

    ''' <summary>
    ''' With DefaultValue set, the designer omits the color from serialization while it equals
    ''' ControlDark.
    ''' </summary>
    <Browsable(True), DefaultValue(GetType(Color), "ControlDark"), Category("Style")>
    Public Property BorderColor As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' This is hidden from the property grid and does not repaint, because every TabColor change
    ''' overwrites it and then invalidates.
    ''' </summary>
    <Browsable(False), Category("Style")>
    Public Property InactiveTabColor As Color
        Get
            Return _InactiveTabColor
        End Get
        Set(ByVal value As Color)
            _InactiveTabColor = value
        End Set
    End Property

    ''' <summary>
    ''' 背景設定
    ''' </summary>
    <Browsable(True), DefaultValue(GetType(Color), "Control"), Category("Style")>
    Public Property TabColor As Color
        Get
            Return _TabColor
        End Get
        Set(ByVal value As Color)
            _TabColor = value
            ' Any InactiveTabColor set earlier is lost here, so a custom value must be set after
            ' TabColor.
            InactiveTabColor = ControlPaint.Dark(value, -0.4F)

            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' タブコントロールのタブ番号表示のプロパティ 
    ''' </summary>
    <Browsable(True), DefaultValue(False), Category("Style")>
    Public Property ShowTabNumbers As Boolean
        Get
            Return _ShowTabNumbers
        End Get
        Set(ByVal value As Boolean)
            _ShowTabNumbers = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        ' UserPaint together with AllPaintingInWmPaint routes all drawing through OnPaint, and
        ' ResizeRedraw repaints the control on every resize.
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)

        ' In fixed mode every header takes ItemSize, whatever the length of its text.
        Me.SizeMode = Windows.Forms.TabSizeMode.Fixed
        Me.ItemSize = New System.Drawing.Size(96, 42)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        DrawTabControl(e.Graphics)
    End Sub

    ''' <summary>
    ''' タブコントロールのタブページ全体の描画
    ''' </summary>
    Private Sub DrawTabControl(g As Graphics)
        If Visible = False Then Exit Sub

        Dim rectc, rectd As Rectangle
        rectc = ClientRectangle
        rectd = DisplayRectangle
        ' The whole client area is erased to the parent's color, so a Parent must exist whenever
        ' the control paints.
        Dim brush As New SolidBrush(Parent.BackColor)

        g.FillRectangle(brush, rectc)
        brush.Dispose()

        ' With no selected tab, for example when there are no pages, only the background is drawn.
        If SelectedTab Is Nothing Then
            Return
        End If

        Dim lineWidth As Integer = SystemInformation.BorderSize.Width

        Dim pen As New Pen(BorderColor)
        ' The outline sits one pixel outside the page on every side. A page at (4,46) of size
        ' 200x100 gives a rectangle at (3,45) of size 201x101, so its right edge falls at x=204,
        ' just past the page's last column at 203.
        g.DrawRectangle(pen, New Rectangle(rectd.X - 1, rectd.Y - 1, rectd.Width + 1, rectd.Height + 1))
        pen.Dispose()

        Dim r As Region = g.Clip
        Dim clip As Rectangle
        ' Headers are clipped to the page's width, shifted left by the border width, so tabs that
        ' extend past it are cut off.
        clip = New Rectangle(rectd.Left - lineWidth, rectc.Top, rectd.Width, rectc.Height)
        g.SetClip(clip)
        For i As Integer = 0 To Me.TabCount - 1
            DrawTabHeader(g, Me.TabPages(i), i)
        Next

        g.Clip = r
    End Sub
    ''' <summary>
    ''' タブコントロールの個々のタブ描画
    ''' </summary>
    Private Sub DrawTabHeader(g As Graphics, tabPage As TabPage, nIndex As Integer)
        ' rect is enlarged for the frame, while rectBack keeps the plain bounds used for placing
        ' the text.
        Dim rect As Rectangle = GetTabRect(nIndex)
        Dim sf As StringFormat
        Dim rectBack As Rectangle = GetTabRect(nIndex)
        Dim selected As Boolean = (SelectedIndex = nIndex)

        Dim lineWidth As Integer = SystemInformation.BorderSize.Width

        rect.Height += lineWidth
        rect.X += lineWidth

        Dim brush As SolidBrush = Nothing
        Dim pen As New Pen(BorderColor)
        If selected Then
            brush = New SolidBrush(TabColor)
            g.FillRectangle(brush, rect)
            g.DrawRectangle(pen, rect)
        Else
            brush = New SolidBrush(InactiveTabColor)
            ' Inactive tabs start 2 pixels lower and are 2 pixels shorter, so the selected tab
            ' stands taller.
            g.FillRectangle(brush, New Rectangle(rect.X, rect.Y + 2, rect.Width, rect.Height - 2))
            g.DrawRectangle(pen, New Rectangle(rect.X, rect.Y + 2, rect.Width, rect.Height - 2))
        End If
        brush.Dispose()
        pen.Dispose()

        Try
            ' Giving the selected page the header color makes the page match its tab.
            If selected Then tabPage.BackColor = TabColor
        Catch ex As Exception

        End Try

        ' A line in TabColor along the bottom of the selected tab, inset one pixel on each side,
        ' covers the border there so the tab and its page look joined.
        If selected Then
            Dim p As New Pen(TabColor)
            g.DrawLine(p, rect.Left + 1, rect.Bottom, rect.Right - 1, rect.Bottom)
            p.Dispose()
        End If

        sf = New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Far
        ' The text is centered horizontally and placed at the bottom, within the tab bounds shrunk
        ' by 2 pixels on each side.
        rectBack.Inflate(-2, -2)

        brush = New SolidBrush(tabPage.ForeColor)
        g.DrawString(tabPage.Text, tabPage.Font, brush, rectBack, sf)

        If ShowTabNumbers Then
            Dim sfNumber As New StringFormat
            sfNumber.Alignment = StringAlignment.Near
            sfNumber.LineAlignment = StringAlignment.Near

            ' Index 9 is labelled "0" and every other tab gets index+1: index 0 shows "1" and
            ' index 10 shows "11".
            If nIndex = 9 Then
                g.DrawString("0", tabPage.Font, brush, rectBack, sfNumber)
            Else
                g.DrawString(CStr(nIndex + 1), tabPage.Font, brush, rectBack, sfNumber)
            End If
        End If

        brush.Dispose()
    End Sub

End Class
