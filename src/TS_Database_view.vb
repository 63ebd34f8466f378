''' <summary>
''' Holds one on/off flag per driver-database field, from size and power through Thiele-Small
''' parameters to author, status and links, every one starting True. Project_spec keeps an instance,
''' so the flags are stored alongside the other project settings.
''' </summary>
Public Class TS_Database_view
    Public Size As Boolean = True
    Public Name As Boolean = True
    Public Mfg As Boolean = True
    Public Part_Number As Boolean = True
    Public Link As Boolean = True
    Public FRD_File As Boolean = True
    Public Imp As Boolean = True
    Public Power As Boolean = True
    Public SPL_1W_1M As Boolean = True
    Public Xmax As Boolean = True
    Public Fs As Boolean = True
    Public Vas As Boolean = True
    Public Qts As Boolean = True
    Public Qes As Boolean = True
    Public Qms As Boolean = True
    Public Sd As Boolean = True
    Public Re As Boolean = True
    Public Le As Boolean = True
    Public Mms As Boolean = True
    Public Cms As Boolean = True
    Public Rms As Boolean = True
    Public BL As Boolean = True
    Public Author As Boolean = True
    Public Last_Ver_Date As Boolean = True
    Public Prod_Status As Boolean = True
    Public My_entry As Boolean = True
    Public Description_1 As Boolean = True
    Public Description_2 As Boolean = True
    Public Vendor_Link As Boolean = True
End Class
