Imports System.ComponentModel
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace EntityClasses
	
	Partial Public MustInherit Class EmployeeEntityBase 
		Inherits CommonEntityBase


		
#Region "Class Property Declarations"
		''' <summary>Gets / sets whether the related entities of type 'PaymentTypeEntity' are already fetched. When set to False the collection is cleared.</summary>		
		<Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail
			End Get
			Set
				' Not binds tighter than And, and And and AndAlso are applied left to right. So
				' the collection is cleared only when the flag goes from True to False and the
				' collection exists. Setting False twice, or setting True, leaves it as it is.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail And Not value AndAlso Not (_paymentTypeCollectionViaEmployeeSalaryDetail Is Nothing) Then
					' Clear empties the existing instance instead of replacing it. A caller
					' holding a reference to this collection sees it empty as well.
					CType(_paymentTypeCollectionViaEmployeeSalaryDetail, CollectionCore(Of PaymentTypeEntity)).Clear()
				End If
				' Setting True fetches nothing here; it only records the state.
				_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'PaymentTypeEntity'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeReceiptVoucher() As PaymentTypeCollection
			Get
				' False is passed so this getter never forces a refetch itself. Reloading is left
				' to the AlwaysFetch flag described below.
				Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property
		
		''' <summary>Gets / sets the lazy loading flag for the collection of related entities of type 'PaymentTypeCollectionViaEmployeeReceiptVoucher'. This property determines whether the collection is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the collection will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>		
		<Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' Changing this flag neither loads nor clears anything. It only affects later
				' reads of the collection property.
				_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether the related entities of type 'PaymentTypeEntity' are already fetched. When set to False the collection is cleared.</summary>		
		<Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set
				' The collection is cleared only on a True-to-False change, and only if it was
				' created.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher And Not value AndAlso Not (_paymentTypeCollectionViaEmployeeReceiptVoucher Is Nothing) Then
					CType(_paymentTypeCollectionViaEmployeeReceiptVoucher, CollectionCore(Of PaymentTypeEntity)).Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'PaymentTypeEntity'</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeePaymentVoucher() As PaymentTypeCollection
			Get
				' Does not force a refetch. Reloading depends on
				' AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher.
				Return GetMultiPaymentTypeCollectionViaEmployeePaymentVoucher(False)
			End Get
		End Property
		
		''' <summary>Gets / sets the lazy loading flag for the collection of related entities of type 'PaymentTypeCollectionViaEmployeePaymentVoucher'. This property determines whether the collection is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the collection will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>		
		<Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether the related entities of type 'PaymentTypeEntity' are already fetched. When set to False the collection is cleared.</summary>		
		<Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher
			End Get
			Set
				' Same True-to-False rule: the existing collection instance is emptied, not
				' replaced.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher And Not value AndAlso Not (_paymentTypeCollectionViaEmployeePaymentVoucher Is Nothing) Then
					CType(_paymentTypeCollectionViaEmployeePaymentVoucher, CollectionCore(Of PaymentTypeEntity)).Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'WarehouseEntity'</summary>
		Public Overridable ReadOnly Property WarehouseCollectionViaCustomerSale() As WarehouseCollection
			Get
				' Does not force a refetch. Reloading depends on
				' AlwaysFetchWarehouseCollectionViaCustomerSale.
				Return GetMultiWarehouseCollectionViaCustomerSale(False)
			End Get
		End Property
		
		''' <summary>Gets / sets the lazy loading flag for the collection of related entities of type 'WarehouseCollectionViaCustomerSale'. This property determines whether the collection is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the collection will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>		
		<Browsable(False)>
		Public Property AlwaysFetchWarehouseCollectionViaCustomerSale() As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaCustomerSale
			End Get
			Set
				_alwaysFetchWarehouseCollectionViaCustomerSale = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether the related entities of type 'WarehouseEntity' are already fetched. When set to False the collection is cleared.</summary>		
		<Browsable(False)>
		Public Property AlreadyFetchedWarehouseCollectionViaCustomerSale() As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaCustomerSale
			End Get
			Set
				' The warehouse collection is cleared only when the flag goes from True to False
				' and the collection exists.
				If _alreadyFetchedWarehouseCollectionViaCustomerSale And Not value AndAlso Not (_warehouseCollectionViaCustomerSale Is Nothing) Then
					CType(_warehouseCollectionViaCustomerSale, CollectionCore(Of WarehouseEntity)).Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaCustomerSale = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'WarehouseEntity'</summary>
		Public Overridable ReadOnly Property WarehouseCollectionViaCustomerAssetSale() As WarehouseCollection
			Get
				Return GetMultiWarehouseCollectionViaCustomerAssetSale(False)
			End Get
		End Property
		
		''' <summary>Gets / sets the lazy loading flag for the collection of related entities of type 'WarehouseCollectionViaCustomerAssetSale'. This property determines whether the collection is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the collection will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>		
		<Browsable(False)>
		Public Property AlwaysFetchWarehouseCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaCustomerAssetSale
			End Get
			Set
				_alwaysFetchWarehouseCollectionViaCustomerAssetSale = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether the related entities of type 'WarehouseEntity' are already fetched. When set to False the collection is cleared.</summary>		
		<Browsable(False)>
		Public Property AlreadyFetchedWarehouseCollectionViaCustomerAssetSale() As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaCustomerAssetSale
			End Get
			Set
				' Cleared only on a True-to-False change. Setting True leaves the collection as it
				' is.
				If _alreadyFetchedWarehouseCollectionViaCustomerAssetSale And Not value AndAlso Not (_warehouseCollectionViaCustomerAssetSale Is Nothing) Then
					CType(_warehouseCollectionViaCustomerAssetSale, CollectionCore(Of WarehouseEntity)).Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaCustomerAssetSale = value
			End Set
		End Property

		''' <summary>Gets the collection of related entities of type 'WarehouseEntity'</summary>
		Public Overridable ReadOnly Property WarehouseCollectionViaCustomerQuotation() As WarehouseCollection
			Get
				Return GetMultiWarehouseCollectionViaCustomerQuotation(False)
			End Get
		End Property
		
		''' <summary>Gets / sets the lazy loading flag for the collection of related entities of type 'WarehouseCollectionViaCustomerQuotation'. This property determines whether the collection is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the collection will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>		
		<Browsable(False)>
		Public Property AlwaysFetchWarehouseCollectionViaCustomerQuotation() As Boolean
			Get
				Return _alwaysFetchWarehouseCollectionViaCustomerQuotation
			End Get
			Set
				_alwaysFetchWarehouseCollectionViaCustomerQuotation = value
			End Set
		End Property
		
		''' <summary>Gets / sets whether the related entities of type 'WarehouseEntity' are already fetched. When set to False the collection is cleared.</summary>		
		<Browsable(False)>
		Public Property AlreadyFetchedWarehouseCollectionViaCustomerQuotation() As Boolean
			Get
				Return _alreadyFetchedWarehouseCollectionViaCustomerQuotation
			End Get
			Set
				' Cleared only on a True-to-False change, and only once the collection has been
				' created.
				If _alreadyFetchedWarehouseCollectionViaCustomerQuotation And Not value AndAlso Not (_warehouseCollectionViaCustomerQuotation Is Nothing) Then
					CType(_warehouseCollectionViaCustomerQuotation, CollectionCore(Of WarehouseEntity)).Clear()
				End If
				_alreadyFetchedWarehouseCollectionViaCustomerQuotation = value
			End Set
		End Property

		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property AccountLeaveAllowance() As AccountEntity
			Get
				' False means this getter does not force a refetch. Loading follows
				' AlwaysFetchAccountLeaveAllowance and AlreadyFetchedAccountLeaveAllowance.
				Return GetSingleAccountLeaveAllowance(False)
			End Get
			Set
				' While deserializing, the link is rebuilt through SetupSyncAccountLeaveAllowance
				' instead of the Set/UnsetRelatedEntity path below. This check has to come before
				' the null and identity checks so that deserialization never takes that path.
				If Me.IsDeserializing Then
					SetupSyncAccountLeaveAllowance(value)
				Else
					' This setter never assigns _accountLeaveAllowance itself. Any change to the
					' field has to come from the related entity side, reached through the
					' UnsetRelatedEntity or SetRelatedEntity calls in this block.
					If value Is Nothing Then
						' Setting Nothing while no account is held does nothing. Otherwise the
						' held account is asked to unset this employee.
						If Not _accountLeaveAllowance Is Nothing Then
							' The employee has five relations to AccountEntity: leave allowance,
							' loan, salary, social security and indemnity. Each goes under its own
							' name, and that name is the only thing that says which link is meant.
							' The Set and Unset calls must use the same string.
							_accountLeaveAllowance.UnsetRelatedEntity(Me, "EmployeeLeaveAllowance")
						End If
					Else
						' This compares references. Assigning the instance already held does
						' nothing, but a different instance, even one with the same key, still
						' goes through SetRelatedEntity.
						If _accountLeaveAllowance IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeeLeaveAllowance")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountLeaveAllowance. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccountLeaveAllowance() As Boolean
			Get
				Return _alwaysFetchAccountLeaveAllowance
			End Get
			Set
				' Takes effect on the next read of AccountLeaveAllowance. Setting it loads
				' nothing.
				_alwaysFetchAccountLeaveAllowance = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'AccountEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccountLeaveAllowance() As Boolean
			Get
				Return _alreadyFetchedAccountLeaveAllowance
			End Get
			Set
				' Only a True-to-False change drops the cached reference. The field is set to
				' Nothing directly without UnsetRelatedEntity, so this clears the cache and leaves
				' the relation itself as it was.
				If _alreadyFetchedAccountLeaveAllowance And Not value Then
					_accountLeaveAllowance = Nothing
				End If
				_alreadyFetchedAccountLeaveAllowance = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleAccountLeaveAllowance() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property AccountLeaveAllowanceReturnsNewIfNotFound() As Boolean
			Get
				Return _accountLeaveAllowanceReturnsNewIfNotFound
			End Get
			Set
				' Read by GetSingleAccountLeaveAllowance when no related account is found.
				_accountLeaveAllowanceReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property AccountLoan() As AccountEntity
			Get
				Return GetSingleAccountLoan(False)
			End Get
			Set
				' Deserialization goes through SetupSyncAccountLoan, ahead of the relation calls
				' below.
				If Me.IsDeserializing Then
					SetupSyncAccountLoan(value)
				Else
					If value Is Nothing Then
						If Not _accountLoan Is Nothing Then
							' "EmployeeLoan" tells this link apart from the other four
							' AccountEntity relations. The Set call below must use the same name.
							_accountLoan.UnsetRelatedEntity(Me, "EmployeeLoan")
						End If
					Else
						' Re-assigning the instance already held is ignored. Only another
						' reference reaches SetRelatedEntity.
						If _accountLoan IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeeLoan")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountLoan. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccountLoan() As Boolean
			Get
				Return _alwaysFetchAccountLoan
			End Get
			Set
				_alwaysFetchAccountLoan = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'AccountEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccountLoan() As Boolean
			Get
				Return _alreadyFetchedAccountLoan
			End Get
			Set
				' Drops only the cached loan account, and only on a True-to-False change.
				If _alreadyFetchedAccountLoan And Not value Then
					_accountLoan = Nothing
				End If
				_alreadyFetchedAccountLoan = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleAccountLoan() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property AccountLoanReturnsNewIfNotFound() As Boolean
			Get
				Return _accountLoanReturnsNewIfNotFound
			End Get
			Set
				_accountLoanReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property AccountSalary() As AccountEntity
			Get
				Return GetSingleAccountSalary(False)
			End Get
			Set
				' Deserialization goes through SetupSyncAccountSalary, ahead of the relation calls
				' below.
				If Me.IsDeserializing Then
					SetupSyncAccountSalary(value)
				Else
					If value Is Nothing Then
						If Not _accountSalary Is Nothing Then
							' "EmployeeSalary" must match the name used in the SetRelatedEntity
							' call below.
							_accountSalary.UnsetRelatedEntity(Me, "EmployeeSalary")
						End If
					Else
						If _accountSalary IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeeSalary")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountSalary. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccountSalary() As Boolean
			Get
				Return _alwaysFetchAccountSalary
			End Get
			Set
				_alwaysFetchAccountSalary = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'AccountEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccountSalary() As Boolean
			Get
				Return _alreadyFetchedAccountSalary
			End Get
			Set
				' Drops only the cached salary account, and only on a True-to-False change.
				If _alreadyFetchedAccountSalary And Not value Then
					_accountSalary = Nothing
				End If
				_alreadyFetchedAccountSalary = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleAccountSalary() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property AccountSalaryReturnsNewIfNotFound() As Boolean
			Get
				Return _accountSalaryReturnsNewIfNotFound
			End Get
			Set
				_accountSalaryReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property AccountSocialSecurity() As AccountEntity
			Get
				Return GetSingleAccountSocialSecurity(False)
			End Get
			Set
				' Deserialization goes through SetupSyncAccountSocialSecurity, ahead of the
				' relation calls below.
				If Me.IsDeserializing Then
					SetupSyncAccountSocialSecurity(value)
				Else
					If value Is Nothing Then
						If Not _accountSocialSecurity Is Nothing Then
							' "EmployeeSocialSecurity" must match the name used in the
							' SetRelatedEntity call below.
							_accountSocialSecurity.UnsetRelatedEntity(Me, "EmployeeSocialSecurity")
						End If
					Else
						If _accountSocialSecurity IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeeSocialSecurity")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountSocialSecurity. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccountSocialSecurity() As Boolean
			Get
				Return _alwaysFetchAccountSocialSecurity
			End Get
			Set
				_alwaysFetchAccountSocialSecurity = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'AccountEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccountSocialSecurity() As Boolean
			Get
				Return _alreadyFetchedAccountSocialSecurity
			End Get
			Set
				' Drops only the cached social security account, and only on a True-to-False
				' change.
				If _alreadyFetchedAccountSocialSecurity And Not value Then
					_accountSocialSecurity = Nothing
				End If
				_alreadyFetchedAccountSocialSecurity = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleAccountSocialSecurity() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property AccountSocialSecurityReturnsNewIfNotFound() As Boolean
			Get
				Return _accountSocialSecurityReturnsNewIfNotFound
			End Get
			Set
				_accountSocialSecurityReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property AccountIndemnityAllowance() As AccountEntity
			Get
				Return GetSingleAccountIndemnityAllowance(False)
			End Get
			Set
				' Deserialization goes through SetupSyncAccountIndemnityAllowance, ahead of the
				' relation calls below.
				If Me.IsDeserializing Then
					SetupSyncAccountIndemnityAllowance(value)
				Else
					If value Is Nothing Then
						If Not _accountIndemnityAllowance Is Nothing Then
							' "EmployeeIndemnityAllowance" must match the name used in the
							' SetRelatedEntity call below.
							_accountIndemnityAllowance.UnsetRelatedEntity(Me, "EmployeeIndemnityAllowance")
						End If
					Else
						If _accountIndemnityAllowance IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "EmployeeIndemnityAllowance")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for AccountIndemnityAllowance. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchAccountIndemnityAllowance() As Boolean
			Get
				Return _alwaysFetchAccountIndemnityAllowance
			End Get
			Set
				_alwaysFetchAccountIndemnityAllowance = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'AccountEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedAccountIndemnityAllowance() As Boolean
			Get
				Return _alreadyFetchedAccountIndemnityAllowance
			End Get
			Set
				' Drops only the cached indemnity account, and only on a True-to-False change.
				If _alreadyFetchedAccountIndemnityAllowance And Not value Then
					_accountIndemnityAllowance = Nothing
				End If
				_alreadyFetchedAccountIndemnityAllowance = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleAccountIndemnityAllowance() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property AccountIndemnityAllowanceReturnsNewIfNotFound() As Boolean
			Get
				Return _accountIndemnityAllowanceReturnsNewIfNotFound
			End Get
			Set
				_accountIndemnityAllowanceReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'EmployeeDepartmentEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property EmployeeDepartment() As EmployeeDepartmentEntity
			Get
				Return GetSingleEmployeeDepartment(False)
			End Get
			Set
				' Deserialization goes through SetupSyncEmployeeDepartment, ahead of the relation
				' calls below.
				If Me.IsDeserializing Then
					SetupSyncEmployeeDepartment(value)
				Else
					If value Is Nothing Then
						If Not _employeeDepartment Is Nothing Then
							' Department, job title and nationality each use the one name
							' "Employee" because each is a different entity type with a single
							' link to this entity. The Account relations cannot share a name this
							' way.
							_employeeDepartment.UnsetRelatedEntity(Me, "Employee")
						End If
					Else
						' Re-assigning the department already held is ignored.
						If _employeeDepartment IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "Employee")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for EmployeeDepartment. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeeDepartment() As Boolean
			Get
				Return _alwaysFetchEmployeeDepartment
			End Get
			Set
				_alwaysFetchEmployeeDepartment = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'EmployeeDepartmentEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeDepartment() As Boolean
			Get
				Return _alreadyFetchedEmployeeDepartment
			End Get
			Set
				' Drops only the cached department, and only on a True-to-False change.
				If _alreadyFetchedEmployeeDepartment And Not value Then
					_employeeDepartment = Nothing
				End If
				_alreadyFetchedEmployeeDepartment = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleEmployeeDepartment() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property EmployeeDepartmentReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeDepartmentReturnsNewIfNotFound
			End Get
			Set
				_employeeDepartmentReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'EmployeeJobTitleEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property EmployeeJobTitle() As EmployeeJobTitleEntity
			Get
				Return GetSingleEmployeeJobTitle(False)
			End Get
			Set
				' Deserialization goes through SetupSyncEmployeeJobTitle, ahead of the relation
				' calls below.
				If Me.IsDeserializing Then
					SetupSyncEmployeeJobTitle(value)
				Else
					If value Is Nothing Then
						If Not _employeeJobTitle Is Nothing Then
							' "Employee" is enough here because EmployeeJobTitleEntity has a
							' single link to this entity.
							_employeeJobTitle.UnsetRelatedEntity(Me, "Employee")
						End If
					Else
						If _employeeJobTitle IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "Employee")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for EmployeeJobTitle. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeeJobTitle() As Boolean
			Get
				Return _alwaysFetchEmployeeJobTitle
			End Get
			Set
				_alwaysFetchEmployeeJobTitle = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'EmployeeJobTitleEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeJobTitle() As Boolean
			Get
				Return _alreadyFetchedEmployeeJobTitle
			End Get
			Set
				' Drops only the cached job title, and only on a True-to-False change.
				If _alreadyFetchedEmployeeJobTitle And Not value Then
					_employeeJobTitle = Nothing
				End If
				_alreadyFetchedEmployeeJobTitle = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleEmployeeJobTitle() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property EmployeeJobTitleReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeJobTitleReturnsNewIfNotFound
			End Get
			Set
				_employeeJobTitleReturnsNewIfNotFound = value
			End Set
		End Property
		
		''' <summary>Gets / sets related entity of type 'EmployeeNationalityEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned.</summary>
		<Browsable(False)>
		Public Overridable Property EmployeeNationality() As EmployeeNationalityEntity
			Get
				Return GetSingleEmployeeNationality(False)
			End Get
			Set
				' Deserialization goes through SetupSyncEmployeeNationality, ahead of the relation
				' calls below.
				If Me.IsDeserializing Then
					SetupSyncEmployeeNationality(value)
				Else
					If value Is Nothing Then
						If Not _employeeNationality Is Nothing Then
							' "Employee" is enough here because EmployeeNationalityEntity has a
							' single link to this entity.
							_employeeNationality.UnsetRelatedEntity(Me, "Employee")
						End If
					Else
						If _employeeNationality IsNot value Then
							CType(value, IEntity).SetRelatedEntity(Me, "Employee")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets / sets the lazy loading flag for EmployeeNationality. This property determines whether the entity is (re-)loaded from the persistent storage when its getter is called. If it is set to True, the entity will always be (re-)loaded, which can lead to poor performance when accessing it. The default value is False.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchEmployeeNationality() As Boolean
			Get
				Return _alwaysFetchEmployeeNationality
			End Get
			Set
				_alwaysFetchEmployeeNationality = value
			End Set
		End Property

		''' <summary>Gets / sets whether the related entity of type 'EmployeeNationalityEntity' is already fetched. When set to False the cached entity is dropped.</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedEmployeeNationality() As Boolean
			Get
				Return _alreadyFetchedEmployeeNationality
			End Get
			Set
				' Drops only the cached nationality, and only on a True-to-False change.
				If _alreadyFetchedEmployeeNationality And Not value Then
					_employeeNationality = Nothing
				End If
				_alreadyFetchedEmployeeNationality = value
			End Set
		End Property

		''' <summary>Gets / sets whether GetSingleEmployeeNationality() has to return an empty instance of the entity requested using a fetch, or return Nothing if the related entity isn't present.</summary>
		<Browsable(False)>
		Public Property EmployeeNationalityReturnsNewIfNotFound() As Boolean
			Get
				Return _employeeNationalityReturnsNewIfNotFound
			End Get
			Set
				_employeeNationalityReturnsNewIfNotFound = value
			End Set
		End Property
		
#End Region
		
		''' <summary>Retrieves the value of the LLBLGenProIsInHierarchyOf field</summary>
		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' The employee entity is not part of an inheritance hierarchy. This must agree
				' with LLBLGenProIsSubType returning False.
				Return InheritanceHierarchyType.None
			End Get
		End Property
		
		''' <summary>Retrieves the value of the LLBLGenProIsSubType field</summary>
		<Browsable(False), XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Not a subtype, which fits the hierarchy type None above.
				Return False
			End Get
		End Property

		''' <summary>Retrieves the entity type value of this entity.</summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.EmployeeEntity)
			End Get
		End Property
		
		''' <summary>
		''' Relation member names as string constants. Each value must equal its field name exactly,
		''' since the string is the only link to the member and the compiler does not check it.
		''' </summary>
		Public NotInheritable Class MemberNames 
			
			Public Shared ReadOnly AccountLeaveAllowance As String = "AccountLeaveAllowance"
			Public Shared ReadOnly AccountLoan As String = "AccountLoan"
			Public Shared ReadOnly AccountSalary As String = "AccountSalary"
			Public Shared ReadOnly AccountSocialSecurity As String = "AccountSocialSecurity"
			Public Shared ReadOnly AccountIndemnityAllowance As String = "AccountIndemnityAllowance"
			Public Shared ReadOnly EmployeeDepartment As String = "EmployeeDepartment"
			Public Shared ReadOnly EmployeeJobTitle As String = "EmployeeJobTitle"
			Public Shared ReadOnly EmployeeNationality As String = "EmployeeNationality"
			Public Shared ReadOnly CustomerAssetSale As String = "CustomerAssetSale"
			Public Shared ReadOnly CustomerQuotation As String = "CustomerQuotation"
			Public Shared ReadOnly CustomerSale As String = "CustomerSale"
			Public Shared ReadOnly CustomerServiceSale As String = "CustomerServiceSale"
			Public Shared ReadOnly EmployeeAddition As String = "EmployeeAddition"
			Public Shared ReadOnly EmployeeBenefitsCalculation As String = "EmployeeBenefitsCalculation"
			Public Shared ReadOnly EmployeeDeduction As String = "EmployeeDeduction"
			Public Shared ReadOnly EmployeePaymentVoucher As String = "EmployeePaymentVoucher"
			Public Shared ReadOnly EmployeeReceiptVoucher As String = "EmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeeSalaryDetail As String = "EmployeeSalaryDetail"
			Public Shared ReadOnly AccountChequeCollectionViaEmployeeSalaryDetail As String = "AccountChequeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly AccountChequeCollectionViaEmployeePaymentVoucher As String = "AccountChequeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly BankCollectionViaEmployeeReceiptVoucher As String = "BankCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaEmployeeReceiptVoucher As String = "BankAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaEmployeePaymentVoucher As String = "BankAccountCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly BankAccountCollectionViaEmployeeSalaryDetail As String = "BankAccountCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly BenefitTypeCollectionViaEmployeeBenefitsCalculation As String = "BenefitTypeCollectionViaEmployeeBenefitsCalculation"
			Public Shared ReadOnly CashAccountCollectionViaCustomerAssetSale As String = "CashAccountCollectionViaCustomerAssetSale"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeReceiptVoucher As String = "CashAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaEmployeePaymentVoucher As String = "CashAccountCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeSalaryDetail As String = "CashAccountCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly CashAccountCollectionViaCustomerServiceSale As String = "CashAccountCollectionViaCustomerServiceSale"
			Public Shared ReadOnly CashAccountCollectionViaCustomerSale As String = "CashAccountCollectionViaCustomerSale"
			Public Shared ReadOnly CurrencyCollectionViaEmployeePaymentVoucher As String = "CurrencyCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeReceiptVoucher As String = "CurrencyCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeSalaryDetail As String = "CurrencyCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeBenefitsCalculation As String = "CurrencyCollectionViaEmployeeBenefitsCalculation"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeAddition As String = "CurrencyCollectionViaEmployeeAddition"
			Public Shared ReadOnly CurrencyCollectionViaEmployeeDeduction As String = "CurrencyCollectionViaEmployeeDeduction"
			Public Shared ReadOnly CustomerCollectionViaCustomerSale As String = "CustomerCollectionViaCustomerSale"
			Public Shared ReadOnly CustomerCollectionViaCustomerQuotation As String = "CustomerCollectionViaCustomerQuotation"
			Public Shared ReadOnly CustomerCollectionViaCustomerServiceSale As String = "CustomerCollectionViaCustomerServiceSale"
			Public Shared ReadOnly CustomerCollectionViaCustomerAssetSale As String = "CustomerCollectionViaCustomerAssetSale"
			Public Shared ReadOnly EmployeeAdditionTypeCollectionViaEmployeeAddition As String = "EmployeeAdditionTypeCollectionViaEmployeeAddition"
			Public Shared ReadOnly EmployeeDeductionTypeCollectionViaEmployeeDeduction As String = "EmployeeDeductionTypeCollectionViaEmployeeDeduction"
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeePaymentVoucher As String = "EmployeePurposeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeeReceiptVoucher As String = "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeeSalaryCollectionViaEmployeeSalaryDetail As String = "EmployeeSalaryCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeSalaryDetail As String = "PaymentTypeCollectionViaEmployeeSalaryDetail"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeReceiptVoucher As String = "PaymentTypeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeePaymentVoucher As String = "PaymentTypeCollectionViaEmployeePaymentVoucher"
			Public Shared ReadOnly WarehouseCollectionViaCustomerSale As String = "WarehouseCollectionViaCustomerSale"
			Public Shared ReadOnly WarehouseCollectionViaCustomerAssetSale As String = "WarehouseCollectionViaCustomerAssetSale"
			Public Shared ReadOnly WarehouseCollectionViaCustomerQuotation As String = "WarehouseCollectionViaCustomerQuotation"
	
			''' <summary>
			''' The private constructor keeps this holder of shared names from being created.
			''' </summary>
			Private Sub New()
			End Sub
		End Class	
	End Class
End Namespace
