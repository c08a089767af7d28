' A Windows Forms tab shows and edits the code string of an OBJCoun counter. The constructor
' splits the kernel's application language into lang and slang, then builds the controls. Init
' fills TextCode from the counter once, and Reset swaps in a new counter and object before
' refilling. Edits go back to m_code on lost focus, Enter or Clear, each time after an undo entry
' is pushed.
Imports LMHypKernelWrp11
Imports KernelManageObject
Imports KernFileIO
Imports LMWebCreatorKernelRes11

Public Class TabCounter
    Public m_objwrp As CLMObject
    Public m_Counter As OBJCoun
    Public m_kernel As CLMKernel
    Public lang As String
    Public slang As String
    ''' <summary>
    ''' Keeps Init from refilling TextCode until Reset clears the flag.
    ''' </summary>
    Private m_blnInitDone As Boolean = False

    Public Sub New(ByVal objmanage As OBJCoun, ByVal obj As CLMObject)
        MyBase.New()

        Dim languagel() As String
        Dim language As String

        m_Counter = objmanage
        m_objwrp = obj

        'Init Language
        m_objwrp.GetKernel(m_kernel)
        language = ""
        m_kernel.GetAppliactionLanguage(language)
        languagel = language.Split("-"c)
        lang = languagel(0)
        ' For example, "fr-FR" gives lang "fr" and slang "FR"; "en" gives lang "en" and an empty slang.
        slang = If(languagel.Length > 1, languagel(1), "")

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        LMInitControls(Controls)

    End Sub

    Private Sub ButOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_Counter.m_code = TextCode.Text
    End Sub

    Public Sub Init()
        If Not m_blnInitDone Then
            FillCounterTab()
            m_blnInitDone = True
        End If
    End Sub

    Public Sub Reset(ByVal objmanage As OBJCoun, ByVal obj As CLMObject)

        ' The flag is cleared first so the Init call below refills TextCode from the new counter.
        m_blnInitDone = False

        m_Counter = objmanage
        m_objwrp = obj

        Init()

    End Sub

    Private Sub FillCounterTab()
        TextCode.Text = m_Counter.m_code
    End Sub

    Private Sub ButClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButClear.Click

        TextCode.ResetText()

        ' Calls the lost-focus handler directly so the cleared text is committed at once.
        TextCode_LostFocus(Nothing, Nothing)

    End Sub

    Private Sub TextCode_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TextCode.PreviewKeyDown

        'Return Handles
        Select Case e.KeyCode

            Case Keys.Enter

                ' Enter commits without waiting for focus to leave, and Return skips the Ctrl
                ' check below.
                TextCode_LostFocus(Nothing, Nothing)
                Return

        End Select

        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.A
                    'Select All
                    TextCode.SelectAll()

            End Select
        End If

    End Sub

    Private Sub TextCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextCode.LostFocus

        ' Any exception from the comparison, undo push or assignment is swallowed.
        Try
            ' Unchanged text exits here, so no undo entry is pushed.
            If m_Counter.m_code = TextCode.Text Then Exit Sub

            m_kernel.PushUndoModifyObject(m_objwrp, False)

            m_Counter.m_code = TextCode.Text
        Catch

        End Try
    End Sub


End Class
