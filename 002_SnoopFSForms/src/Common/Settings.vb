Namespace Common
Public Class Settings

    Public Shared Main As New MainSettings

    Public Class MainSettings
        <Global.System.ComponentModel.TypeConverter(GetType(Global.System.ComponentModel.ExpandableObjectConverter))> _
        Public Property QuickFilters As New QuickFilterSettings
    End Class

    ''' <summary>
    ''' A ticked filter leaves its files out of the history. The defaults match the Quick Filters
    ''' menu's check marks in the designer: four on, Common off.
    ''' </summary>
    Public Class QuickFilterSettings
        Public Property Compressed As Boolean = True
        Public Property Encrypted As Boolean = True
        Public Property System As Boolean = True
        Public Property Hidden As Boolean = True
        ''' <summary>
        ''' Leaves out the system's own busy folders (temporary files, application data, caches).
        ''' </summary>
        Public Property Common As Boolean = False
    End Class

End Class
End Namespace
