' Stands in for the host application's kernel libraries, which can't be had here: only the members
' that TabCounter calls.

Namespace LMHypKernelWrp11

    Public Class CLMKernel
        Private m_language As String

        ' The objects pushed as undo steps, oldest first.
        Public ReadOnly UndoSteps As New List(Of CLMObject)

        Public Sub New(ByVal language As String)
            m_language = language
        End Sub

        Public Sub GetAppliactionLanguage(ByRef language As String)
            language = m_language
        End Sub

        Public Overridable Sub PushUndoModifyObject(ByVal obj As CLMObject, ByVal b As Boolean)
            UndoSteps.Add(obj)
        End Sub
    End Class

    Public Class CLMObject
        Private m_kernel As CLMKernel

        Public Sub New(ByVal kernel As CLMKernel)
            m_kernel = kernel
        End Sub

        Public Sub GetKernel(ByRef kernel As CLMKernel)
            kernel = m_kernel
        End Sub
    End Class

End Namespace

Namespace KernelManageObject

    ' The page's counter object.
    Public Class OBJCoun
        Public m_code As String
    End Class

End Namespace

Namespace LMWebCreatorKernelRes11

    Public Module KernelRes
        ' The host's hook on a tab's controls: here they stay as the designer laid them.
        Public Sub LMInitControls(ByVal controls As Control.ControlCollection)
        End Sub
    End Module

End Namespace
