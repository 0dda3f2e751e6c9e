Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace FactoryClasses

	''' <summary>Factory to create new, empty VendorReceiptVoucherEntity objects.</summary>
	<Serializable()> _
	Public Class VendorReceiptVoucherEntityFactory 
		Inherits EntityFactoryBase
		
		''' <summary>CTor</summary>
		Public Sub New()
			' The name and the EntityType value both identify VendorReceiptVoucherEntity and must
			' stay in step with the class that Create builds below.
			MyBase.New("VendorReceiptVoucherEntity", EntityType.VendorReceiptVoucherEntity)
		End Sub
		
		''' <summary>Creates a new, empty VendorReceiptVoucherEntity object.</summary>
		''' <returns>A new, empty VendorReceiptVoucherEntity object.</returns>
		Public Overrides Function [Create]() As IEntity
			Dim toReturn As IEntity = New VendorReceiptVoucherEntity() 
			return toReturn
		End Function

		''' <summary> Creates a new, empty entity using the passed fields object for determining the type of Entity to create. </summary>
		''' <param name="fields">Fields object to use for determining which type of object to initialize</param>
		''' <returns>A new, empty entity of the type .</returns>
		Public Overrides Function [Create](ByVal fields As IEntityFields) As IEntity
			' The entity type always comes from this factory and never from the fields argument,
			' which only supplies the values.
			Dim toReturn As IEntity = [Create]()
			' Assigned after construction, so the passed fields replace whatever fields the new
			' entity started with.
			toReturn.Fields = fields
			return toReturn
		End Function
		
	End Class

End Namespace
