''' <summary>
''' F1-F10快速键面板控件
''' </summary>
Public Class FavoritesBar
    ''' <summary>
    ''' Filled once by InitButtonsCollection during Load, so FindButtonByScanCode and the broadcast
    ''' methods see an empty list if called before Load.
    ''' </summary>
    Private Property Buttons As New List(Of FavoritesButton)
    Private ReadOnly favoritesConfigFile As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & Application.ProductName & "\favorites.config"

    ''' <summary>
    ''' 初始化按钮列表集合
    ''' </summary>
    Private Sub InitButtonsCollection()
        ' Only FavoritesButton controls sitting directly inside a TableLayoutPanel child are
        ' collected; buttons placed elsewhere or nested deeper are skipped.
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is TableLayoutPanel Then
                For Each ctr As Control In ctrl.Controls
                    If TypeOf ctr Is FavoritesButton Then
                        Me.Buttons.Add(ctr)
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' 通过扫描码查找按钮
    ''' </summary>
    ''' <param name="sc">扫描码</param>
    Public Function FindButtonByScanCode(ByVal sc As Integer) As FavoritesButton
        For Each b As FavoritesButton In Me.Buttons
            ' Each button's Tag holds its scan code; CInt throws if a Tag is not numeric, and with
            ' duplicate codes the first button in collection order wins.
            If sc = CInt(b.Tag) Then
                Return b
            End If
        Next
        ' Reached when no button carries the given scan code.
        Return Nothing
    End Function

    ''' <summary>
    ''' 打开配置文件
    ''' </summary>
    Private Sub OpenFavoritesConfig(ByVal filename As String)
        Try
            ' The folder is made here so that the first change can be saved.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(filename))
            FavoritesConfig.DS.ConfigFile = filename
        Catch ex As Exception
            ' The error is only reported, so Load still goes on to LoadProperties.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' 加载属性设置
    ''' </summary>
    Public Sub LoadProperties()
        For Each b As FavoritesButton In Me.Buttons
            b.LoadProperties()
        Next
    End Sub

    Private Sub FavoritesBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.InitButtonsCollection()
        ' Buttons are collected first and the config path is set before LoadProperties, so each
        ' button loads after the shared config knows its file.
        Me.OpenFavoritesConfig(Me.favoritesConfigFile)
        Me.LoadProperties()
    End Sub

    ''' <summary>
    ''' 当辅助功能发生改变时的事件响应函数
    ''' </summary>
    Public Sub AccessibilityFeatureChanged()
        For Each b As FavoritesButton In Me.Buttons
            b.AccessibilityFeatureChanged()
        Next
    End Sub

    Public Sub RefreshIcons()
        For Each b As FavoritesButton In Me.Buttons
            b.RefreshIcon()
        Next
    End Sub

End Class
