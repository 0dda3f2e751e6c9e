Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase 
		Inherits CommonEntityBase

#Region " Private Class Member Declarations "

#End Region

#Region " Class Property Declarations "

		''' <summary>Gets / sets the flag whether the related 'PaymentTypeEntity' collection via MiscellaneousPayment has already been fetched.
		''' Setting it to false when it was true clears the collection.</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment
			End Get
			Set(Value As Boolean)
				' Only a change from True to False clears, and only if the collection was ever
				' allocated. Setting False twice, or setting False on a collection that is still
				' Nothing, is harmless.
				If Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaMiscellaneousPayment Is Nothing) Then
					' The existing instance is emptied, not replaced. Callers that kept a
					' reference to it will see it become empty.
					Me._paymentTypeCollectionViaMiscellaneousPayment.Clear()
				End If
				' The flag is assigned after clearing. Setting True only records the flag; nothing
				' is fetched or allocated here.
				Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). For a PaymentTypeCollection to be allocated and returned by a call
		''' to the getter, you have to call GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher() explicitly, passing in true or false. When the entity is new (not fetched)
		''' the collection is returned empty.The default value when calling the getter when the collection is not allocated and GetMulti has not been explicitly called
		''' is a null-reference (Nothing in Visual Basic).</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeePaymentVoucher() As PaymentTypeCollection
			Get
				' Every read goes through GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher
				' with False instead of returning the field. Reading this property is therefore
				' not a plain field access.
				Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		''' <summary>
		''' Browsable(False) keeps these fetch flags out of designer property grids, so they are not
		''' shown beside the data fields.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set(Value As Boolean)
				' Unlike the AlreadyFetched setter, setting this flag has no side effect here. It
				' is stored and nothing else.
				Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set(Value As Boolean)
				' Same rule as the MiscellaneousPayment flag: only True-to-False clears, the
				' instance is kept, and a Nothing collection is skipped.
				If Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					Me._paymentTypeCollectionViaEmployeePaymentVoucher.Clear()
				End If
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). The default value is <b>null</b>, you have to explicitly call
		''' GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail to fetch the entities from the database.</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeSalaryDetail() As PaymentTypeCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiPaymentTypeCollectionViaEmployeeSalaryDetail(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set(Value As Boolean)
				' Only a True-to-False change clears. The collection object survives, just
				' emptied.
				If Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					Me._paymentTypeCollectionViaEmployeeSalaryDetail.Clear()
				End If
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). For a PaymentTypeCollection to be allocated and returned by a call
		''' to the getter, you have to call GetMultiPaymentTypeCollectionViaMiscellaneousRevenue() explicitly, passing in true or false. When the entity is new (not fetched)
		''' the collection is returned empty.The default value when calling the getter when the collection is not allocated and GetMulti has not been explicitly called
		''' is a null-reference (Nothing in Visual Basic).</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousRevenue() As PaymentTypeCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue
			End Get
			Set(Value As Boolean)
				' Only a True-to-False change clears, and only when the collection has been
				' allocated.
				If Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaMiscellaneousRevenue Is Nothing) Then
					Me._paymentTypeCollectionViaMiscellaneousRevenue.Clear()
				End If
				Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). For a PaymentTypeCollection to be allocated and returned by a call
		''' to the getter, you have to call GetMultiPaymentTypeCollectionViaVendorPaymentVoucher() explicitly, passing in true or false. When the entity is new (not fetched)
		''' the collection is returned empty.The default value when calling the getter when the collection is not allocated and GetMulti has not been explicitly called
		''' is a null-reference (Nothing in Visual Basic).</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorPaymentVoucher() As PaymentTypeCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				' Only a True-to-False change clears. Setting True has no side effect.
				If Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaVendorPaymentVoucher Is Nothing) Then
					Me._paymentTypeCollectionViaVendorPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). The default value is <b>null</b>, you have to explicitly call
		''' GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher to fetch the entities from the database.</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeReceiptVoucher() As PaymentTypeCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Only a True-to-False change clears. The instance is kept so existing references
				' stay valid.
				If Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					Me._paymentTypeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'PaymentTypeEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). The default value is <b>null</b>, you have to explicitly call
		''' GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher to fetch the entities from the database.</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerReceiptVoucher() As PaymentTypeCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Only a True-to-False change clears, and a Nothing collection is skipped.
				If Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher AndAlso (Not value) AndAlso (Not Me._paymentTypeCollectionViaCustomerReceiptVoucher Is Nothing) Then
					Me._paymentTypeCollectionViaCustomerReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'VendorEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). For a VendorCollection to be allocated and returned by a call
		''' to the getter, you have to call GetMultiVendorCollectionViaVendorPaymentVoucher() explicitly, passing in true or false. When the entity is new (not fetched)
		''' the collection is returned empty.The default value when calling the getter when the collection is not allocated and GetMulti has not been explicitly called
		''' is a null-reference (Nothing in Visual Basic).</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorPaymentVoucher() As VendorCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiVendorCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher
			End Get
			Set(Value As Boolean)
				' Same rule for the vendor collection: only True-to-False clears, and the instance
				' is emptied, not dropped.
				If Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher AndAlso (Not value) AndAlso (Not Me._vendorCollectionViaVendorPaymentVoucher Is Nothing) Then
					Me._vendorCollectionViaVendorPaymentVoucher.Clear()
				End If
				Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'VendorEntity' which has to be handled through a many-to-many relation (so an intermediate table), causing related entities 
		''' of a lot of different types. The relations used to lookup the related entities into different tables are specified in the custom properties of this property.
		''' This field is a collection field and isn't settable directly (only through its content). The default value is <b>null</b>, you have to explicitly call
		''' GetMultiVendorCollectionViaVendorReceiptVoucher to fetch the entities from the database.</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorReceiptVoucher() As VendorCollection
			Get
				' Each read calls the GetMulti method with False rather than returning the field
				' directly.
				Return GetMultiVendorCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchVendorCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedVendorCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher
			End Get
			Set(Value As Boolean)
				' Only a True-to-False change clears. A collection that was never allocated is
				' left as Nothing.
				If Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher AndAlso (Not value) AndAlso (Not Me._vendorCollectionViaVendorReceiptVoucher Is Nothing) Then
					Me._vendorCollectionViaVendorReceiptVoucher.Clear()
				End If
				Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be handled through a one-to-one relation (so one related entity)</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Account() As AccountEntity
			Get
				' Each read goes through GetSingleAccount with False rather than returning
				' _account.
				Return GetSingleAccount(False)
			End Get
			Set
				' During deserialization the value goes straight to SetupSyncAccount and the other
				' entity is never called. In every other case, both linking and unlinking are
				' handed to the related entity.
				If Me.IsDeserializing
					SetupSyncAccount(value)
				ELse
					' Nothing means unlink. Any other value means link, and there is no third
					' path.
					If value Is Nothing
						If Not _account Is Nothing Then
							' Unlinking is also handed to the currently held account under the
							' name "BankAccount". If no account is held, assigning Nothing does
							' nothing at all, and no error is raised.
							_account.UnsetRelatedEntity(Me, "BankAccount")
						End If
					Else
						' The test is by reference, so assigning the instance already held skips
						' the call and the relation change is not repeated. A separate
						' AccountEntity instance that holds the same data is still linked anew.
						If _account IsNot value Then
							' The link is made from the account's side, passing this entity and
							' the member name "BankAccount". Outside deserialization this setter
							' never assigns _account itself, so _account only changes if that call
							' reaches back into this entity.
							DirectCast(value, IEntity).SetRelatedEntity(Me, "BankAccount")
						End If
					End If
				End If 
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchAccount() As Boolean
			Get
				Return Me._alwaysFetchAccount
			End Get
			Set(Value As Boolean)
				' Stored only, with no side effect, unlike AlreadyFetchedAccount.
				Me._alwaysFetchAccount = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedAccount() As Boolean
			Get
				Return Me._alreadyFetchedAccount
			End Get
			Set(Value As Boolean)
				' A change from True to False drops the reference without calling
				' UnsetRelatedEntity, so the account side is not told. Setting False when the flag
				' is already False, or setting True, leaves _account alone.
				If Me._alreadyFetchedAccount AndAlso (Not value) Then
					Me._account = Nothing
				End If
				Me._alreadyFetchedAccount = value
			End Set
		End Property
		''' <summary>
		''' Stored only; nothing in this class reads it.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property AccountReturnsNewIfNotFound() As Boolean
			Get
				Return Me._accountReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				Me._accountReturnsNewIfNotFound = value
			End Set
		End Property
	

		''' <summary>Gets / sets related entity of type 'BankEntity' which has to be handled through a one-to-one relation (so one related entity)</summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property Bank() As BankEntity
			Get
				' Each read goes through GetSingleBank with False rather than returning _bank.
				Return GetSingleBank(False)
			End Get
			Set
				' Same as Account: while deserializing, SetupSyncBank wires the value and the bank
				' is not called.
				If Me.IsDeserializing
					SetupSyncBank(value)
				ELse
					If value Is Nothing
						If Not _bank Is Nothing Then
							' Same as Account: unlinking goes through the held bank, and assigning
							' Nothing when no bank is held is a no-op.
							_bank.UnsetRelatedEntity(Me, "BankAccount")
						End If
					Else
						' The check is by reference. Re-assigning the held bank skips the relation
						' change.
						If _bank IsNot value Then
							' Same rule as Account: the bank links itself under "BankAccount", and
							' _bank is not written here.
							DirectCast(value, IEntity).SetRelatedEntity(Me, "BankAccount")
						End If
					End If
				End If 
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlwaysFetchBank() As Boolean
			Get
				Return Me._alwaysFetchBank
			End Get
			Set(Value As Boolean)
				Me._alwaysFetchBank = value
			End Set
		End Property
		<System.ComponentModel.Browsable(False)> _
		Public Property AlreadyFetchedBank() As Boolean
			Get
				Return Me._alreadyFetchedBank
			End Get
			Set(Value As Boolean)
				' Same as AlreadyFetchedAccount: only a True-to-False change clears _bank, and the
				' bank is not notified.
				If Me._alreadyFetchedBank AndAlso (Not value) Then
					Me._bank = Nothing
				End If
				Me._alreadyFetchedBank = value
			End Set
		End Property
		''' <summary>
		''' Stored only; nothing in this class reads it.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Property BankReturnsNewIfNotFound() As Boolean
			Get
				Return Me._bankReturnsNewIfNotFound
			End Get
			Set(Value As Boolean)
				Me._bankReturnsNewIfNotFound = value
			End Set
		End Property
	

#End Region
	
#Region " Custom Methods and Properties "
		''' <summary>
		''' Returns the type of inheritance hierarchy this entity is in.
		''' </summary>
		<XmlIgnoreAttribute()> _
		<System.ComponentModel.Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' This must agree with LLBLGenProIsSubType below. The entity is in no hierarchy,
				' so its primary key fields are its own.
				Return InheritanceHierarchyType.None
			End Get
		End Property
		
		''' <summary>
		''' Returns true if this entity is a subtype of another entity. This is the case when this entity doesn't use its own PK field(s) for
		''' the PK fields, which in turn is the case when this entity's PK is actually a FK to another entity.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnoreAttribute()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
  			  	' False, consistent with InheritanceHierarchyType.None above.
  			  	Return False
			End Get
		End Property
		
		<System.ComponentModel.Browsable(False)> _
		<XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
 			   ' This number is the entity type value the runtime uses for this entity. Changing
 			   ' it here alone breaks the match with wherever that value is used.
 			   Return CInt(EntityType.BankAccountEntity)
			End Get
		End Property
		
		' __LLBLGENPRO_USER_CODE_REGION_START CustomEntityCode
		
		' __LLBLGENPRO_USER_CODE_REGION_END
#End Region

		''' <summary>Names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Each string equals the member name it stands for, so code can name a related member
			''' without a literal. Renaming a member needs the matching entry renamed too.
			''' </summary>
			Public Shared ReadOnly Account As String = "Account"
			Public Shared ReadOnly Bank As String = "Bank"
			Public Shared ReadOnly AccountCheque As String = "AccountCheque"
			Public Shared ReadOnly BankDeposit As String = "BankDeposit"
			Public Shared ReadOnly BankDepositCash As String = "BankDepositCash"
			Public Shared ReadOnly CustomerPaymentVoucher As String = "CustomerPaymentVoucher"
			Public Shared ReadOnly CustomerReceiptVoucher As String = "CustomerReceiptVoucher"
			Public Shared ReadOnly EmployeePaymentVoucher As String = "EmployeePaymentVoucher"
			Public Shared ReadOnly EmployeeReceiptVoucher As String = "EmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeeSalaryDetail As String = "EmployeeSalaryDetail"
			Public Shared ReadOnly MiscellaneousPayment As String = "MiscellaneousPayment"
			Public Shared ReadOnly MiscellaneousRevenue As String = "MiscellaneousRevenue"
			Public Shared ReadOnly VendorPaymentVoucher As String = "VendorPaymentVoucher"
			Public Shared ReadOnly VendorReceiptVoucher As String = "VendorReceiptVoucher"
			Public Shared ReadOnly Withdrawal As String = "Withdrawal"
			''' <summary>
			''' Names of the form XCollectionViaY denote X entities reached through the intermediate
			''' table Y, as the collection property summaries describe.
			''' </summary>
			Public Shared ReadOnly AccountChequeCollectionViaEmployeeSalaryDetail As String = "AccountChequeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly AccountChequeCollectionViaWithdrawal As String = "AccountChequeCollectionViaWithdrawal"
			Public Shared ReadOnly AccountChequeCollectionViaMiscellaneousPayment As String = "AccountChequeCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly AccountChequeCollectionViaEmployeePaymentVoucher As String = "AccountChequeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly AccountChequeCollectionViaVendorPaymentVoucher As String = "AccountChequeCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly AccountChequeCollectionViaCustomerPaymentVoucher As String = "AccountChequeCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly BankCollectionViaMiscellaneousRevenue As String = "BankCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly BankCollectionViaEmployeeReceiptVoucher As String = "BankCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaCustomerReceiptVoucher As String = "BankCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaVendorReceiptVoucher As String = "BankCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly BankCollectionViaVendorPaymentVoucher As String = "BankCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousRevenue As String = "CashAccountCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeSalaryDetail As String = "CashAccountCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousPayment As String = "CashAccountCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeReceiptVoucher As String = "CashAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaCustomerPaymentVoucher As String = "CashAccountCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CashAccountCollectionViaWithdrawal As String = "CashAccountCollectionViaWithdrawal"
			Public Shared ReadOnly CashAccountCollectionViaVendorReceiptVoucher As String = "CashAccountCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaCustomerReceiptVoucher As String = "CashAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaEmployeePaymentVoucher As String = "CashAccountCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly CashAccountCollectionViaBankDepositCash As String = "CashAccountCollectionViaBankDepositCash"
			Public Shared ReadOnly CashAccountCollectionViaVendorPaymentVoucher As String = "CashAccountCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly CurrencyCollectionViaBankDeposit As String = "CurrencyCollectionViaBankDeposit"
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousRevenue As String = "CurrencyCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousPayment As String = "CurrencyCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeSalaryDetail As String = "CurrencyCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly CurrencyCollectionViaEmployeePaymentVoucher As String = "CurrencyCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly CurrencyCollectionViaCustomerPaymentVoucher As String = "CurrencyCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeReceiptVoucher As String = "CurrencyCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CurrencyCollectionViaBankDepositCash As String = "CurrencyCollectionViaBankDepositCash"
			Public Shared ReadOnly CurrencyCollectionViaCustomerReceiptVoucher As String = "CurrencyCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CustomerCollectionViaCustomerPaymentVoucher As String = "CustomerCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly CustomerCollectionViaCustomerReceiptVoucher As String = "CustomerCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly EmployeeCollectionViaEmployeePaymentVoucher As String = "EmployeeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeSalaryDetail As String = "EmployeeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeReceiptVoucher As String = "EmployeeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeeReceiptVoucher As String = "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeePaymentVoucher As String = "EmployeePurposeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly EmployeeSalaryCollectionViaEmployeeSalaryDetail As String = "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly PayeeCollectionViaMiscellaneousPayment As String = "PayeeCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly PayeeCollectionViaWithdrawal As String = "PayeeCollectionViaWithdrawal"
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerPaymentVoucher As String = "PaymentTypeCollectionViaCustomerPaymentVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaWithdrawal As String = "PaymentTypeCollectionViaWithdrawal"
			Public Shared ReadOnly PaymentTypeCollectionViaVendorReceiptVoucher As String = "PaymentTypeCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousPayment As String = "PaymentTypeCollectionViaMiscellaneousPayment"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeePaymentVoucher As String = "PaymentTypeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeSalaryDetail As String = "PaymentTypeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousRevenue As String = "PaymentTypeCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly PaymentTypeCollectionViaVendorPaymentVoucher As String = "PaymentTypeCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeReceiptVoucher As String = "PaymentTypeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerReceiptVoucher As String = "PaymentTypeCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly VendorCollectionViaVendorPaymentVoucher As String = "VendorCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly VendorCollectionViaVendorReceiptVoucher As String = "VendorCollectionViaVendorReceiptVoucher"

			''' <summary>
			''' The empty private constructor, together with NotInheritable, means this class only
			''' holds shared names and is never instantiated.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

		End Class
End Namespace
