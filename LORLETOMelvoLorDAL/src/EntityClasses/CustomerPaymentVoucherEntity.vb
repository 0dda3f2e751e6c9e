Imports System.Runtime.Serialization

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	''' <summary>
	''' Entity class which represents the entity 'CustomerPaymentVoucher'.<br/><br/>
	''' </summary>
	<Serializable()> _
	Public Class CustomerPaymentVoucherEntity
		Inherits CustomerPaymentVoucherEntityBase

#Region "Class Constructors"

		''' <summary>Default constructor.</summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="CustomerPaymentVoucherEntity"/> class.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		Public Sub New(ByVal strCustomerPaymentVoucherId As String)
			' The base fetches the row right away. A key with no row still constructs the entity,
			' with IsNew True.
			MyBase.New(strCustomerPaymentVoucherId)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="CustomerPaymentVoucherEntity"/> class.</summary>
		''' <param name="strCustomerPaymentVoucherId">PK value for CustomerPaymentVoucher which data should be fetched into this CustomerPaymentVoucher object</param>
		''' <param name="validator">The custom validator object for this CustomerPaymentVoucherEntity</param>
		Public Sub New(ByVal strCustomerPaymentVoucherId As String, ByVal validator As IValidator)
			' The validator is set before the fetch runs.
			MyBase.New(strCustomerPaymentVoucherId, validator)
		End Sub

		''' <summary>Private constructor, for (de)serialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' ISerializable requires this constructor on the concrete type; without it, a
			' serialized voucher cannot be read back.
			MyBase.New(info, context)
		End Sub

#End Region

	End Class
End Namespace
