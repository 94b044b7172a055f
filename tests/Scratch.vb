<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh working folder for each test, holding the C: folder that stands in for drive C.
''' </summary>
Public Module Scratch

    Public Function NewFolder() As String
        ' Windows that an earlier test left open, and the default instances, are let go, so that
        ' each test starts as the program does.
        For Each leftOver As Form In Application.OpenForms.Cast(Of Form).ToList()
            leftOver.Dispose()
        Next
        Dim forms = RalleVan.My.MyProject.Forms
        For Each defaultInstance In forms.GetType().GetProperties().Where(Function(p) GetType(Form).IsAssignableFrom(p.PropertyType))
            defaultInstance.SetValue(forms, Nothing)
        Next
        Dim folder = Path.Combine(Path.GetTempPath(), "rallevan-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "C:", "temp"))
        Environment.CurrentDirectory = folder
        Return folder
    End Function

End Module
