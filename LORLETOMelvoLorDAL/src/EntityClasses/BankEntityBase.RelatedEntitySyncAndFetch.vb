Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	Partial Public MustInherit Class BankEntityBase
        Inherits CommonEntityBase

#Region "Custom Methods"
		''' <summary> Sets a particular related entity property. Is also used by the POCO Adapter.</summary>
		''' <param name="propertyName">Name of the property to set the related entity to</param>
		''' <param name="entity">Entity to set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' A propertyName that matches no case is ignored without an error. Every case follows
			' the same rule: mark the collection as fetched, then add the entity when it is not
			' Nothing.
			Select Case propertyName			
				Case "BankAccount"
					' The flag is set even when entity is Nothing. A later
					' GetMultiBankAccount(False) then returns the collection as filled here
					' instead of loading it, so a Nothing entity marks the collection as loaded
					' but empty.
					_alreadyFetchedBankAccount = True
					If Not entity Is Nothing Then
						Me.BankAccount.Add(CType(entity, BankAccountEntity))
					End If
				Case "CustomerReceiptVoucher"
					_alreadyFetchedCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerReceiptVoucher.Add(CType(entity, CustomerReceiptVoucherEntity))
					End If
				Case "EmployeeReceiptVoucher"
					_alreadyFetchedEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeReceiptVoucher.Add(CType(entity, EmployeeReceiptVoucherEntity))
					End If
				Case "MiscellaneousRevenue"
					_alreadyFetchedMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.MiscellaneousRevenue.Add(CType(entity, MiscellaneousRevenueEntity))
					End If
				Case "PaymentVoucher"
					_alreadyFetchedPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentVoucher.Add(CType(entity, PaymentVoucherEntity))
					End If
				Case "ReceiptVoucher"
					_alreadyFetchedReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.ReceiptVoucher.Add(CType(entity, ReceiptVoucherEntity))
					End If
				Case "VendorPaymentVoucher"
					_alreadyFetchedVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorPaymentVoucher.Add(CType(entity, VendorPaymentVoucherEntity))
					End If
				Case "VendorReceiptVoucher"
					_alreadyFetchedVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorReceiptVoucher.Add(CType(entity, VendorReceiptVoucherEntity))
					End If
				' The "Via" collections are the far ends of many-to-many paths through a voucher
				' or revenue table. They are filled here in the same way as the direct 1:n
				' collections.
				Case "AccountCollectionViaPaymentVoucher"
					_alreadyFetchedAccountCollectionViaPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaPaymentVoucher.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaReceiptVoucher"
					_alreadyFetchedAccountCollectionViaReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaReceiptVoucher.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaBankAccount"
					_alreadyFetchedAccountCollectionViaBankAccount = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaBankAccount.Add(CType(entity, AccountEntity))
					End If
				Case "AccountChequeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.AccountChequeCollectionViaVendorPaymentVoucher.Add(CType(entity, AccountChequeEntity))
					End If
				Case "BankAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaCustomerReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedBankAccountCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaMiscellaneousRevenue.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaVendorReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "BankAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedBankAccountCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.BankAccountCollectionViaEmployeeReceiptVoucher.Add(CType(entity, BankAccountEntity))
					End If
				Case "CashAccountCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaMiscellaneousRevenue"
					_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaMiscellaneousRevenue.Add(CType(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaVendorReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaVendorReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaCustomerReceiptVoucher.Add(CType(entity, CashAccountEntity))
					End If
				Case "CashAccountCollectionViaVendorPaymentVoucher"
					_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CashAccountCollectionViaVendorPaymentVoucher.Add(CType(entity, CashAccountEntity))
					End If
				Case "CurrencyCollectionViaReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaPaymentVoucher"
					_alreadyFetchedCurrencyCollectionViaPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaPaymentVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaEmployeeReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaMiscellaneousRevenue"
					_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaMiscellaneousRevenue.Add(CType(entity, CurrencyEntity))
					End If
				Case "CurrencyCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CurrencyCollectionViaCustomerReceiptVoucher.Add(CType(entity, CurrencyEntity))
					End If
				Case "CustomerCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.CustomerCollectionViaCustomerReceiptVoucher.Add(CType(entity, CustomerEntity))
					End If
				Case "EmployeeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeeEntity))
					End If
				Case "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.EmployeePurposeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, EmployeePurposeEntity))
					End If
				Case "PaymentTypeCollectionViaVendorReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaVendorPaymentVoucher"
					_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaVendorPaymentVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaMiscellaneousRevenue"
					_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaMiscellaneousRevenue.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaCustomerReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaCustomerReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "PaymentTypeCollectionViaEmployeeReceiptVoucher"
					_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.PaymentTypeCollectionViaEmployeeReceiptVoucher.Add(CType(entity, PaymentTypeEntity))
					End If
				Case "VendorCollectionViaVendorReceiptVoucher"
					_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorReceiptVoucher.Add(CType(entity, VendorEntity))
					End If
				Case "VendorCollectionViaVendorPaymentVoucher"
					_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = True
					If Not entity Is Nothing Then
						Me.VendorCollectionViaVendorPaymentVoucher.Add(CType(entity, VendorEntity))
					End If
			End Select
		End Sub

		''' <summary> Sets the related entity property to the entity specified. DO NOT USE, meant for deserialization of entities only.</summary>
		''' <param name="relatedEntity">Entity to set as an related entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity's property to set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only the eight direct 1:n collections are handled here. The entity is added straight
			' to the backing field, so the fetched flag is not set. Any other fieldName, including
			' the "Via" names, is ignored.
			Select Case fieldName			
				Case "BankAccount"
					Me._bankAccount.Add(CType(relatedEntity, BankAccountEntity))
				Case "CustomerReceiptVoucher"
					Me._customerReceiptVoucher.Add(CType(relatedEntity, CustomerReceiptVoucherEntity))
				Case "EmployeeReceiptVoucher"
					Me._employeeReceiptVoucher.Add(CType(relatedEntity, EmployeeReceiptVoucherEntity))
				Case "MiscellaneousRevenue"
					Me._miscellaneousRevenue.Add(CType(relatedEntity, MiscellaneousRevenueEntity))
				Case "PaymentVoucher"
					Me._paymentVoucher.Add(CType(relatedEntity, PaymentVoucherEntity))
				Case "ReceiptVoucher"
					Me._receiptVoucher.Add(CType(relatedEntity, ReceiptVoucherEntity))
				Case "VendorPaymentVoucher"
					Me._vendorPaymentVoucher.Add(CType(relatedEntity, VendorPaymentVoucherEntity))
				Case "VendorReceiptVoucher"
					Me._vendorReceiptVoucher.Add(CType(relatedEntity, VendorReceiptVoucherEntity))
			End Select
		End Sub

		''' <summary> Unsets the related entity property which maps on the specified fieldName. DO NOT USE, meant for deserialization of entities only.</summary>
		''' <param name="relatedEntity">Entity to unset as an related entity.</param>
		''' <param name="fieldName">Name of the field mapped onto the related entity's property to unset.</param>
		''' <param name="signalRelatedEntityManyToOne">Boolean which specifies if this call can signal a related entity to remove its reference onto this entity (the is the 1 in the 1:N) or not, which otherwise could lead to a recursive call chain</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Removal is left to the base class. signalRelatedEntityManyToOne is passed through
			' unchanged, so the caller decides whether the related entity is told to drop its
			' reference back to this bank. Unknown field names are ignored.
			Select Case fieldName			
				Case "BankAccount"
					MyBase.PerformRelatedEntityRemoval(Me._bankAccount, relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._customerReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._employeeReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousRevenue"
					MyBase.PerformRelatedEntityRemoval(Me._miscellaneousRevenue, relatedEntity, signalRelatedEntityManyToOne)
				Case "PaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._paymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "ReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._receiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorPaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(Me._vendorReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets a list of all the related entities which are depending on this <seealso cref="IEntity"/> instance and are thus of a higher hierarchy. </summary>
		''' <returns>Collection with the depending entities of this instance</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' A new empty list is returned on each call, so callers may change it freely.
            Dim toReturn As New List(Of IEntity)
            Return toReturn
        End Function

		''' <summary> Gets a list of all the related entities on which this <seealso cref="IEntity"/> instance is depending on, thus of a lower hierarchy. </summary>
		''' <returns>Collection with the entities this instance depends on</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
		    ' A new empty list is returned on each call, so callers may change it freely.
		    Dim toReturn As New List(Of IEntity)
			Return toReturn
        End Function
		''' <summary> Gets a list of all member entity collections which are directly related to this <seealso cref="IEntity"/> instance, so all 1:n related collections from this entity.</summary>
		''' <returns>Collection with the member entities of this instance</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
	        ' This lists the same eight 1:n collections that SetRelatedEntity and
	        ' UnsetRelatedEntity handle. The "Via" collections are left out. If a new 1:n relation
	        ' is added, it must be added to all three places.
	        Dim toReturn As New List(Of IEntityCollection)
			toReturn.Add(Me._bankAccount)
			toReturn.Add(Me._customerReceiptVoucher)
			toReturn.Add(Me._employeeReceiptVoucher)
			toReturn.Add(Me._miscellaneousRevenue)
			toReturn.Add(Me._paymentVoucher)
			toReturn.Add(Me._receiptVoucher)
			toReturn.Add(Me._vendorPaymentVoucher)
			toReturn.Add(Me._vendorReceiptVoucher)

          	Return toReturn
        End Function

#End Region

#Region "Overwriting refetch to allow for properly doing our efficient refetch based on the PK/TSs available."
        ''' <summary>
        ''' Every FetchUsingPK overload ends in Fetch. Arguments that are left out are passed as
        ''' Nothing, which means no prefetch path, no context and all fields.
        ''' </summary>
        Public Function FetchUsingPK(ByVal strBankId As System.String) As Boolean
	        Return FetchUsingPK(strBankId, Nothing, Nothing, Nothing)
		End Function

        Public Function FetchUsingPK(ByVal strBankId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
	        Return FetchUsingPK(strBankId, prefetchPathToUse, Nothing, Nothing)
		End Function

        Public Function FetchUsingPK(ByVal strBankId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
	        ' excludedIncludedFields is passed as Nothing, so every field of the bank is read.
	        Return Fetch(strBankId, prefetchPathToUse, contextToUse, Nothing)
		End Function

        Public Function FetchUsingPK(ByVal strBankId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
		    Return Fetch(strBankId, prefetchPathToUse, contextToUse, excludedIncludedFields)	
        End Function

        Public Overrides Function Refetch() As Boolean
            ' This reloads by the key currently held in StrBankId. Any prefetch path, context or
            ' field list used in the first fetch is not applied again.
            Return Fetch(Me.StrBankId, Nothing, Nothing, Nothing)
        End Function
#End Region

#Region "Custom Entity code"
		''' <summary>Tests if the original value read in for the field is NULL.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field has been assigned a NULL value</param>
		''' <returns>true if the passed in field index is NULL, false otherwise</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BankFieldIndex) As Boolean
			' This reads the IsNull flag of the field object at this index in Fields.
			Return Me.Fields(fieldIndex).IsNull
		End Function

		''' <summary>Tests if the current value in the field is NULL.</summary>
		''' <param name="fieldIndex">Index of the field to test if that field is assigned a NULL value</param>
		''' <returns>true if the passed in field index is NULL, false otherwise</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BankFieldIndex) As Boolean
			' The base class does the check against the current value.
			Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

        Public Overrides Function GetAllRelations() As List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new BankRelations instance is built on every call, so callers get their own list.
			Return New BankRelations().GetAllRelations()
		End Function
#Region "Custom Entity refetch methodes"

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type '1:n'. Uses eager loading which therefore always hits the database.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the collection from the persistent storage. If false and the collection is already populated, it will be left as-is.</param>
		''' <returns>Collection containing the related entities, or an empty collection if no related entities were found.</returns>
        Public Function GetMultiBankAccount(ByVal forceFetch As Boolean) As BankAccountCollection
			' This uses the collection's current factory and no extra filter.
			Return GetMultiBankAccount(forceFetch, Me._bankAccount.EntityFactoryToUse, Nothing)
		End Function
		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type '1:n'. Uses eager loading which therefore always hits the database.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the collection from the persistent storage. If false and the collection is already populated, it will be left as-is.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if the requested entity has to be created anew</param>
		''' <returns>Collection containing the related entities, or an empty collection if no related entities were found.</returns>
        Public Function GetMultiBankAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory) As BankAccountCollection
				' This passes no extra filter.
				Return GetMultiBankAccount(forceFetch, entityFactoryToUse, Nothing)
		End Function
		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type '1:n'. Uses eager loading which therefore always hits the database.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the collection from the persistent storage. If false and the collection is already populated, it will be left as-is.</param>
		''' <param name="Filter">Extra filter to limit the number of items returned.</param>
		''' <returns>Collection containing the related entities, or an empty collection if no related entities were found.</returns>
        Public Function GetMultiBankAccount(ByVal forceFetch As Boolean, ByVal Filter as IPredicateExpression) As BankAccountCollection
			' This keeps the collection's current factory and applies only the given filter.
			Return GetMultiBankAccount(forceFetch, _bankAccount.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves all related entities of type 'BankAccountEntity' using a relation of type '1:n'. Uses eager loading which therefore always hits the database.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the collection from the persistent storage. If false and the collection is already populated, it will be left as-is.</param>
		''' <param name="entityFactoryToUse">The entity factory to use if the requested entity has to be created anew</param>
		''' <param name="Filter">Extra filter to limit the number of items returned.</param>
		''' <returns>Collection containing the related entities, or an empty collection if no related entities were found.</returns>
        Public Overridable Function GetMultiBankAccount(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory, ByVal Filter as IPredicateExpression) As BankAccountCollection
				' The collection loads only when it was never loaded, when forceFetch is True, or
				' when the always-fetch flag is set. During serialization, deserialization or
				' design mode it never loads, and the collection comes back exactly as it is.
				If ((Not _alreadyFetchedBankAccount) Or forceFetch Or _alwaysFetchBankAccount) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode
					' This enlists the collection in the entity's transaction, so the query runs
					' on the same connection and sees rows this transaction has not yet committed.
					' The check on the collection stops it being added twice.
					If Me.ParticipatesInTransaction AndAlso Not _bankAccount.ParticipatesInTransaction Then
						Me.Transaction.Add(_bankAccount)
					End If
					' A non-forced fetch keeps the items already in the collection and merges the
					' fetched rows into them. A forced fetch lets GetMulti clear the collection
					' first, which discards any unsaved changes held there.
					_bankAccount.SuppressClearInGetMulti = Not forceFetch
					' The factory is replaced only when one is given, and it stays on the
					' collection for later fetches. The short overloads pass the collection's own
					' factory back in, so for them this assignment changes nothing.
					If Not entityFactoryToUse Is Nothing Then
						_bankAccount.EntityFactoryToUse = entityFactoryToUse
					End If
					' This entity is passed as the bank side of the relation, so only accounts
					' that point to this bank are read. Filter is combined as an extra condition,
					' and Nothing means no extra condition.
					_bankAccount.GetMultiManyToOne(nothing, Me, Filter)
					' This resets to False so that later GetMulti calls made straight on the
					' collection clear it as usual. If the fetch above throws, this line and the
					' next are skipped, so the flag stays False and the next call tries again.
					_bankAccount.SuppressClearInGetMulti=False
					' After this, calls with forceFetch False return the cached collection without
					' hitting the database, unless always-fetch is set.
					_alreadyFetchedBankAccount = True
				End If
				return _bankAccount
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankAccount'. These settings will be taken into account
		''' when the property BankAccount is requested or GetMultiBankAccount is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the order in which the items are returned from the persistent store.</param>
        Public Overridable Sub SetCollectionParametersBankAccount(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' set the elements on the collection object
			Me._bankAccount.SortClauses=sortClauses
			' Both settings stay on the collection and apply to every later fetch of BankAccount,
			' including fetches made through the property, until they are set again.
			Me._bankAccount.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CustomerReceiptVoucherEntity' using a relation of type '1:n'. Uses eager loading which therefore always hits the database.</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity collection and will refetch the collection from the persistent storage. If false and the collection is already populated, it will be left as-is.</param>
		''' <returns>Collection containing the related entities, or an empty collection if no related entities were found.</returns>
        Public Overloads Function GetMultiCustomerReceiptVoucher(ByVal forceFetch As Boolean) As CustomerReceiptVoucherCollection
			' This uses the collection's current factory and no extra filter, the same as the
			' short BankAccount overload.
			Return GetMultiCustomerReceiptVoucher(forceFetch, Me._customerReceiptVoucher.EntityFactoryToUse, Nothing)
		End Function

#End Region

#End Region

	End Class
End Namespace
