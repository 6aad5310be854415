Imports Microsoft.ApplicationBlocks.Data


''' <summary>
''' 数据操作的基类
''' </summary>
''' <remarks></remarks>
Public Class BaseDA
    Inherits DABase

#Region " Fileds "

#End Region

#Region " Public Methods "

#Region " GetCodeByDomainCode "


#End Region

#Region " DeleteImportInfo "


#End Region
#End Region

#Region " Private Methods "


#End Region


End Class
