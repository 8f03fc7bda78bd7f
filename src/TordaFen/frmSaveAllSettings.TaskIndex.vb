Namespace TordaFen
Partial Class frmSaveAllSettings
    ''' <summary>
    ''' gTaskFlag index of this form (kept inside the form, so it hides no System.Threading.Tasks.Task).
    ''' </summary>
    Private Enum TASK
        MEM = TASK_MEMSAVE
    End Enum
End Class
End Namespace
