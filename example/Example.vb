' Does the host application's part: opens the counter tab on the stand-in kernel.
Module Example

    Sub Main()
        Dim kernel As New CLMKernel("fr-FR")
        Dim obj As New CLMObject(kernel)
        Dim counter As New OBJCoun()
        counter.m_code = "<script src=""https://counter.example/count.js""></script>"

        Dim tab As New TabCounter(counter, obj)
        tab.Init()
        tab.Dock = DockStyle.Fill

        Dim form As New Form()
        form.ClientSize = tab.Size
        form.Controls.Add(tab)
        Application.Run(form)

        Console.WriteLine("m_code: " & counter.m_code)
        Console.WriteLine("undo steps: " & kernel.UndoSteps.Count)
    End Sub

End Module
