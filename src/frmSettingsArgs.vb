' Declares an empty public class and brings modGlobal's members into scope.
Imports MELTEDOR.modGlobal

Public Class frmSettingsArgs

End Class
