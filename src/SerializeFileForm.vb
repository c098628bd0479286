' Holds a DataSet for the form, read and written through RemoteDataset.
Imports System.Xml.Serialization

Public Class SerializeFileForm


  Private FRemoteDataset As DataSet
  Public Property RemoteDataset As DataSet
    Get
      Return FRemoteDataset
    End Get
    Set(value As DataSet)
      FRemoteDataset = value
    End Set
  End Property
End Class
