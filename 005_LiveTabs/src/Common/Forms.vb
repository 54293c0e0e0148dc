' Shares one main form reference so Core classes reach its controls.
Imports System.Windows.Forms

Namespace Common

Public Class Forms

    Friend Shared Main As LiveTabs.Forms.Main

End Class

End Namespace
