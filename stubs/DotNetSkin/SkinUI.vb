''' <summary>
''' Stand-in for the DotNetSkin skin component, which no package registry serves. It draws no
''' skin: it only keeps the Active switch that the settings page turns on and off.
''' </summary>
Public Class SkinUI
    Inherits System.ComponentModel.Component

    Public Property Active As Boolean
End Class
