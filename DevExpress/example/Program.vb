Imports DevExpress.Utils.About

''' <summary>Opens the About dialog of DevExpress/src for the XtraEditors product, then, once it is closed
''' (Escape or the close box), the products' About dialog.</summary>
Module Program
    <STAThread>
    Sub Main()
        AboutForm.Show(GetType(DevExpress.XtraEditors.XtraForm), ProductKind.XtraEditors)
        AboutProducts.Show()
    End Sub
End Module
