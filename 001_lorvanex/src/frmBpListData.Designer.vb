Partial Class frmBpListData
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_List_DIA_M_Min As Label
    Friend WithEvents lbl_List_DIA_A_Max As Label
    Friend WithEvents lbl_List_DIA_E_Max As Label
    Friend WithEvents lbl_List_DIA_D_Max As Label
    Friend WithEvents lbl_List_SYS_A_Dev As Label
    Friend WithEvents lbl_List_SYS_E_Dev As Label
    Friend WithEvents lbl_List_SYS_D_Dev As Label
    Friend WithEvents lbl_List_SYS_M_Dev As Label
    Friend WithEvents lbl_List_SYS_A_Avg As Label
    Friend WithEvents lbl_List_SYS_E_Avg As Label
    Friend WithEvents lbl_List_SYS_D_Avg As Label
    Friend WithEvents lbl_List_SYS_M_Avg As Label
    Friend WithEvents lbl_List_PLS_Dev_Title As Label
    Friend WithEvents lbl_List_PLS_Avg_Title As Label
    Friend WithEvents lbl_List_SYS_Min_Title As Label
    Friend WithEvents lbl_List_DIA_Dev_Title As Label
    Friend WithEvents lbl_List_DIA_Avg_Title As Label
    Friend WithEvents lbl_List_PLS_Title As Label
    Friend WithEvents lbl_List_DIA_Title As Label
    Friend WithEvents lbl_List_SYS_Dev_Title As Label
    Friend WithEvents lbl_List_SYS_Avg_Title As Label
    Friend WithEvents lbl_List_A_Title As Label
    Friend WithEvents lbl_List_DIA_Max_Title As Label
    Friend WithEvents lbl_List_E_Title As Label
    Friend WithEvents lbl_List_D_Title As Label
    Friend WithEvents lbl_List_M_Title As Label
    Friend WithEvents lbl_List_SYS_Title As Label
    Friend WithEvents PanelList As Panel
    Friend WithEvents lbl_List_DIA_Min_Title As Label
    Friend WithEvents lbl_List_SYS_A_Min As Label
    Friend WithEvents lbl_List_SYS_E_Min As Label
    Friend WithEvents lbl_List_SYS_E_Max As Label
    Friend WithEvents lbl_List_SYS_D_Min As Label
    Friend WithEvents lbl_List_SYS_D_Max As Label
    Friend WithEvents lbl_List_SYS_M_Min As Label
    Friend WithEvents lbl_List_SYS_M_Max As Label
    Friend WithEvents lbl_List_SYS_Max_Title As Label
    Friend WithEvents lbl_List_SYS_A_Max As Label
    Friend WithEvents lbl_List_DIA_M_Max As Label
    Friend WithEvents btnsave As ImageList
    Friend WithEvents lblSave As Label
End Class
