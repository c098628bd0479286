''' <summary>
''' Plain holder for one card package's fields, all strings, with no logic or validation of its own.
''' </summary>
Public Class SmartInCardPackage
    Public PackageID As String
    Public PackageName As String
    Public PkgCardType As String
    Public PkgCardName As String
    Public PkgCardLogo As String
    Public PkgMemberLevel As String
    Public PkgPriceLevel As String
    Public PkgDiscountLevel As String
    Public PkgStampEn As String
End Class
