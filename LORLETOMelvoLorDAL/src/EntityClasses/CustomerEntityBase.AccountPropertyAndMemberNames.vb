' Partial part of the abstract customer entity base that controls how the related Account and the
' warehouses reached through customer delivery notes are cached. It also reports this entity's
' type metadata and publishes the names of its related members. Each flag property reads or writes
' a backing field kept with the rest of the class. The "already fetched" setters also drop cached
' related data when their flag goes from True to False. The Account setter either syncs directly
' during deserialization or routes the change through the account entity's related-entity calls.
Imports System
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports System.Xml.Serialization


Namespace EntityClasses
	Partial Public MustInherit Class CustomerEntityBase
		Inherits CommonEntityBase
		
#Region "Class Member Declarations"
#End Region

		''' <summary>
		''' Only a True-to-False change clears an existing collection. For example, with the flag
		''' True and the collection present, setting False empties it and then stores False. Setting
		''' True, or setting False when the flag is already False, leaves the collection untouched.
		''' </summary>
		<Browsable(false)> _
		Public Property AlreadyFetchedWarehouseCollectionViaCustomerDeliveryNote() As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote
			End Get
			Set
				If _alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote AndAlso Not value AndAlso Not _warehouseCollectionViaCustomerDeliveryNote Is Nothing Then
					_warehouseCollectionViaCustomerDeliveryNote.Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaCustomerDeliveryNote = value
			End Set
		End Property

		''' <summary> Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
		<Browsable(false)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' The getter has no logic of its own; the result is whatever GetSingleAccount
				' returns when passed False.
				Return GetSingleAccount(False)
			End Get
			Set
				' While deserializing, the setter hands the value straight to SetupSyncAccount and
				' skips the related-entity calls below.
				If Me.IsDeserializing Then
					SetupSyncAccount(value)
				Else
					' Outside deserialization, this setter never writes _account directly; the
					' change is made through UnsetRelatedEntity or SetRelatedEntity under the name
					' "Customer". Assigning Nothing when no account is held does nothing.
					If value Is Nothing Then
						If Not _account Is Nothing Then
							_account.UnsetRelatedEntity(Me, "Customer")
						End If
					Else
						' The comparison is by reference with Is, so assigning the instance
						' already held makes no call. Any other instance, including an equal copy,
						' is linked through SetRelatedEntity.
						If _account Is Nothing OrElse Not (value Is _account) Then
							DirectCast(value, IEntity).SetRelatedEntity(Me, "Customer")
						End If
					End If
				End If
			End Set
		End Property
		
		''' <summary>
		''' The value is stored with no side effects; nothing in this file reads it.
		''' </summary>
		<Browsable(false)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return _alwaysFetchAccount
			End Get
			Set
				_alwaysFetchAccount = value
			End Set
		End Property

		<Browsable(false)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return _alreadyFetchedAccount
			End Get
			Set
				' This uses the non-short-circuit And, which is harmless here because both sides
				' are plain Boolean comparisons. Going from True to False discards the cached
				' account. Any other change only updates the flag.
				If _alreadyFetchedAccount = True And value = false Then
					_account = Nothing
				End If
				_alreadyFetchedAccount = value
			End Set
		End Property

		''' <summary>
		''' The value is stored as given with no side effects.
		''' </summary>
		<Browsable(false)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return _accountReturnsNewIfNotFound
			End Get
			Set
				_accountReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>
		''' Reports that this entity takes part in no inheritance hierarchy.
		''' </summary>
		<Browsable(False),XmlIgnore()> Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property
		''' <summary>
		''' Consistent with the hierarchy setting above, the entity is never reported as a subtype.
		''' </summary>
		<Browsable(False),XmlIgnore()> Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		''' <summary>
		''' The EntityType enum member is converted to its integer value.
		''' </summary>
		<Browsable(False),XmlIgnore()> Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() as Integer
			Get
				Return CInt(EntityType.CustomerEntity)
			End Get
		End Property

		''' <summary>
		''' Each constant's text equals its field name, covering Account, the customer document
		''' members, Pos and the "CollectionVia" members. This lets callers refer to a related
		''' member without typing the string by hand.
		''' </summary>
		Public NotInheritable Class MemberNames
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly CustomerAssetSale As String = "CustomerAssetSale"
			Public Shared ReadOnly CustomerCreditMemo As String = "CustomerCreditMemo"
			Public Shared ReadOnly CustomerDebitMemo As String = "CustomerDebitMemo"
			Public Shared ReadOnly CustomerDeliveryNote As String = "CustomerDeliveryNote"
			Public Shared ReadOnly CustomerPaymentVoucher As String = "CustomerPaymentVoucher"
			Public Shared ReadOnly CustomerQuotation As String = "CustomerQuotation"
			Public Shared ReadOnly CustomerReceiptVoucher As String = "CustomerReceiptVoucher"
			Public Shared ReadOnly CustomerReturn As String = "CustomerReturn"
			Public Shared ReadOnly CustomerSale As String = "CustomerSale"
			Public Shared ReadOnly CustomerServiceSale As String = "CustomerServiceSale"
			Public Shared ReadOnly Pos As String = "Pos"
			Public Shared ReadOnly AccountChequeCollectionViaCustomerPaymentVoucher As String = "AccountChequeCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly BankCollectionViaCustomerReceiptVoucher As String = "BankCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaCustomerReceiptVoucher As String = "BankAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaCustomerPaymentVoucher As String = "BankAccountCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CashAccountCollectionViaCustomerAssetSale As String = "CashAccountCollectionViaCustomerAssetSale"
			Public Shared ReadOnly CashAccountCollectionViaCustomerServiceSale As String = "CashAccountCollectionViaCustomerServiceSale"
			Public Shared ReadOnly CashAccountCollectionViaCustomerReceiptVoucher As String = "CashAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaCustomerSale As String = "CashAccountCollectionViaCustomerSale"
			Public Shared ReadOnly CashAccountCollectionViaCustomerPaymentVoucher As String = "CashAccountCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CreditMemoPurposeCollectionViaCustomerCreditMemo As String = "CreditMemoPurposeCollectionViaCustomerCreditMemo"
			Public Shared ReadOnly CurrencyCollectionViaCustomerReceiptVoucher As String = "CurrencyCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CurrencyCollectionViaCustomerCreditMemo As String = "CurrencyCollectionViaCustomerCreditMemo"
			Public Shared ReadOnly CurrencyCollectionViaCustomerDebitMemo As String = "CurrencyCollectionViaCustomerDebitMemo"
			Public Shared ReadOnly CurrencyCollectionViaCustomerPaymentVoucher As String = "CurrencyCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly DebitMemoPurposeCollectionViaCustomerDebitMemo As String = "DebitMemoPurposeCollectionViaCustomerDebitMemo"
			Public Shared ReadOnly EmployeeCollectionViaCustomerSale As String = "EmployeeCollectionViaCustomerSale"
			Public Shared ReadOnly EmployeeCollectionViaCustomerServiceSale As String = "EmployeeCollectionViaCustomerServiceSale"
			Public Shared ReadOnly EmployeeCollectionViaCustomerQuotation As String = "EmployeeCollectionViaCustomerQuotation"
			Public Shared ReadOnly EmployeeCollectionViaCustomerAssetSale As String = "EmployeeCollectionViaCustomerAssetSale"
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerReceiptVoucher As String = "PaymentTypeCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerPaymentVoucher As String = "PaymentTypeCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly WarehouseCollectionViaCustomerAssetSale As String = "WarehouseCollectionViaCustomerAssetSale"
			Public Shared ReadOnly WarehouseCollectionViaPos As String = "WarehouseCollectionViaPos"
			Public Shared ReadOnly WarehouseCollectionViaCustomerSale As String = "WarehouseCollectionViaCustomerSale"
			Public Shared ReadOnly WarehouseCollectionViaCustomerReturn As String = "WarehouseCollectionViaCustomerReturn"
			Public Shared ReadOnly WarehouseCollectionViaCustomerQuotation As String = "WarehouseCollectionViaCustomerQuotation"
			Public Shared ReadOnly WarehouseCollectionViaCustomerDeliveryNote As String = "WarehouseCollectionViaCustomerDeliveryNote"

			''' <summary>
			''' Being private, this constructor stops instances from being created outside the
			''' class, so the type is only a holder for its shared strings.
			''' </summary>
			Private Sub New()
				' no op
			End Sub
		End Class
	End Class
End Namespace
