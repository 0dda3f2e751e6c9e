Imports System
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses


	''' <summary>Entity class which represents the entity 'PurchaseDetail'.</summary>
	Partial Public Class PurchaseDetailEntity
		Inherits PurchaseDetailEntityBase

	End Class
End Namespace
