''' <summary>
''' One launch key of a tab. It does all that a FavoritesButton does, but its row is the MAButton
''' row of the .mal file found by the Name of the TabPage it sits on and its own Name.
''' </summary>
Public Class btnMA
    Inherits FavoritesButton

    '''<summary>The TabPage that holds this key</summary>
    Private ReadOnly Property OwnerTab As TabPage
        Get
            Dim ctrl As Control = Parent
            Do Until ctrl Is Nothing OrElse TypeOf ctrl Is TabPage
                ctrl = ctrl.Parent
            Loop
            Return ctrl
        End Get
    End Property

    Protected Overrides Function FindRow() As Object
        Return MAConfig.DS.MAButton.FindBytabIDbuttonID(OwnerTab.Name, Me.Name)
    End Function

    ''' <summary>
    ''' The MATab row of the tab is added first when it is missing, because the MAButton row refers
    ''' to it.
    ''' </summary>
    Protected Overrides Function AddRow() As Object
        If MAConfig.DS.MATab.FindBytabID(OwnerTab.Name) Is Nothing Then
            MAConfig.DS.MATab.AddMATabRow(OwnerTab.Name, OwnerTab.Text)
        End If

        Dim row As MAConfig.MAButtonRow = MAConfig.DS.MAButton.NewMAButtonRow()
        row.tabID = OwnerTab.Name
        row.buttonID = Me.Name
        MAConfig.DS.MAButton.AddMAButtonRow(row)
        Return row
    End Function

    '''<summary>The .mal file is written at once only with the autosave option on</summary>
    Protected Overrides Sub SaveData()
        MAConfig.DS.AutoSave()
    End Sub

End Class
