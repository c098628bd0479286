Public Class SmartInCardMemberFile
    ''' <summary>
    ''' All fields are held as strings. The trailing comments give the column types on the server
    ''' side.
    ''' </summary>
    Public Status As String 'tinyint 
    Public statusMsg As String 'nvarchar  
    Public totalFound As String 'int 

    ''' <summary>
    ''' Each entry is one member as a string array in the listed order. Only the first 17 detail
    ''' columns are fixed across header codes.
    ''' </summary>
    Public cardMember As List(Of String()) '(customerId, qr, memberLevel, customerName, mobileNo, email, cardDtl[], shortFileDtl[], mediumFileDtl[], fullFileDtl[])
    '--cardDtl[] 
    '--cardID 
    '--cardNo 
    '--cardConfigID  
    '--validFrom 
    '--validThru
    '--cardStatus
    '--packageID
    '--shortFileDtl[], mediumFileDtl[], fullFileDtl[] = as 1st - 17th column data , but some rows based on specific header code have different amount of column, only please fill the column follow 1st - 17th column , the rest is for each header code will fill in different type of data.

End Class
