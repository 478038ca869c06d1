' The type of the unused fields FrmMain.notifier and FrmLogin.DevNotify; nothing calls a member of it.
Public Class DeviceNotify
End Class
