' Stand-in for the C1.WPF.Docking library, which no registry here serves: a dock control that
' shows its tab controls one under another and saves and loads which panel each of them shows.
' The Boolean arguments of Save and Load are ignored.
Public Class C1DockControl
    Inherits ItemsControl

    Public Function Save(ignored As Boolean) As C1DockSettings
        Dim root As New XElement("Layout")
        For Each tabs As C1DockTabControl In Items
            root.Add(New XElement("Tabs", CType(tabs.SelectedItem, C1DockTabItem)?.Header))
        Next
        Return New C1DockSettings With {.Root = root}
    End Function

    Public Sub Load(root As XElement, ignored As Boolean)
        Dim saved = root.Elements().ToList()
        For i = 0 To Items.Count - 1
            Dim tabs = CType(Items(i), C1DockTabControl), header = saved(i).Value
            tabs.SelectedItem = tabs.Items.Cast(Of C1DockTabItem)().FirstOrDefault(Function(tab) CStr(tab.Header) = header)
        Next
    End Sub
End Class

Public Class C1DockSettings
    Public Property Root As XElement
End Class

Public Class C1DockTabControl
    Inherits TabControl
End Class

Public Class C1DockTabItem
    Inherits TabItem
End Class
