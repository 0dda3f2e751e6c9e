Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses

Namespace DaoClasses
	''' <summary>Partial DAO class for BankAccountEntity. Methods of this class can be overruled by overruling them in a partial class. </summary>
	Partial Public Class BankAccountDAO
		Inherits DaoBase


	    ''' <summary> Retrieves in the calling BankAccountCollection object of Entities that are related to the passed entity which are stored in the database. </summary>
	    ''' <param name="containingTransaction">A transaction which will contain the action to fetch the related Entities.</param>
	    ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
	    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset, if any.</param>
	    ''' <param name="entityFactoryToUse">Factory to use to create new Entities during insertion, updates and deletions into the collection</param>
	    ''' <param name="vendorInstance">Required for RelationType.ManyToOne and RelationType.OneToMany: the VendorEntity instance the related entities should have a FK relationship with.</param>
	    ''' <param name="prefetchPathToUse">Prefetch path to execute, telling this method which related entities to prefetch and which subtypes to prefetch with the entities.</param>
	    ''' <returns>True if succeeded, false otherwise</returns>
	    ''' <remarks>The purpose of this method is to fetch a set of entities which are related to the passed Entity instance through the VendorPaymentVoucher entities. Due to the possibility that the amount of records to return this method has access to, is limited, a prefetchPath can be specified to pre-load related entities so an iterative fetch specification based on the size of the returned collection & other criteria becomes possible.</remarks>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorPaymentVoucher( _
				ByVal containingTransaction As ITransaction, _
				ByVal collectionToFill As IEntityCollection, _
				ByVal maxNumberOfItemsToReturn As Int64, _
				ByVal sortClauses As ISortExpression, _
				ByVal entityFactoryToUse As IEntityFactory, _
				ByVal vendorInstance As IEntity, _
				ByVal prefetchPathToUse As IPrefetchPath) as Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

			Dim relations as RelationCollection = New RelationCollection()
			' The alias given to the voucher side here must be repeated as the start alias of the
			' next relation. Otherwise the two joins would not share the same voucher table
			' instance.
			relations.Add(BankAccountEntity.Relations.VendorPaymentVoucherEntityUsingStrBankAccountId, "VendorPaymentVoucher_")
			' The vendor side gets an empty alias. This chains bank account to payment voucher to
			' vendor, and the join order must stay as written.
			relations.Add(VendorPaymentVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorPaymentVoucher_", String.Empty, JoinHint.None)

	        Dim filter As IPredicateExpression = New PredicateExpression()
	        ' With no value argument the predicate compares the vendor field at index 1 against
	        ' that field's current value on vendorInstance. A Nothing vendorInstance fails here
	        ' with a NullReferenceException before any query runs.
	        filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' Filter and relations go to the base fetch together. The filter refers to the vendor
			' reached through the joins, so it is meaningless without them.
			return GetMulti(containingTransaction, _
                     collectionToFill, _
                     maxNumberOfItemsToReturn, _
                     sortClauses, _
                     entityFactoryToUse, _
                     filter, _
                     relations, _
                     prefetchPathToUse)
		End Function


	    ''' <summary> Retrieves in the calling BankAccountCollection object of Entities that are related to the passed entity which are stored in the database. </summary>
	    ''' <param name="containingTransaction">A transaction which will contain the action to fetch the related Entities.</param>
	    ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
	    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset, if any.</param>
	    ''' <param name="entityFactoryToUse">Factory to use to create new Entities during insertion, updates and deletions into the collection</param>
	    ''' <param name="vendorInstance">Required for RelationType.ManyToOne and RelationType.OneToMany: the VendorEntity instance the related entities should have a FK relationship with.</param>
	    ''' <param name="pageNumber"><seealso cref="M:GetMulti"/></param>
	    ''' <param name="pageSize"><seealso cref="M:GetMulti"/></param>
	    ''' <returns>True if succeeded, false otherwise</returns>
	    ''' <remarks>The purpose of this method is to fetch a set of entities which are related to the passed Entity instance through the VendorReceiptVoucher entities. Due to the possibility that the amount of records to return this method has access to, is limited, a pageNumber and a pageSize can be specified to page through the resultset to return.</remarks>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher( _
				ByVal containingTransaction As ITransaction, _
				ByVal collectionToFill As IEntityCollection, _
				ByVal maxNumberOfItemsToReturn As Int64, _
				ByVal sortClauses As ISortExpression, _
				ByVal entityFactoryToUse As IEntityFactory, _
				ByVal vendorInstance As IEntity, _
				ByVal pageNumber As Integer, _
				ByVal pageSize As Integer) as Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

			Dim relations as RelationCollection = New RelationCollection()
			' Same join shape as the payment-voucher lookup, but routed through receipt vouchers.
			' The alias must again match the start alias on the next line.
			relations.Add(BankAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

	        Dim filter As IPredicateExpression = New PredicateExpression()
	        ' The filter is built exactly as in the payment-voucher variant, so the same Nothing
	        ' and current-value rules for vendorInstance apply.
	        filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			' This overload pages the result with pageNumber and pageSize instead of executing a
			' prefetch path. Apart from that, filter and joins are identical to the prefetch
			' variant below.
			return GetMulti(containingTransaction, _
                     collectionToFill, _
                     maxNumberOfItemsToReturn, _
                     sortClauses, _
                     entityFactoryToUse, _
                     filter, _
                     relations, _
                     pageNumber, _
                     pageSize)
		End Function


	    ''' <summary> Retrieves in the calling BankAccountCollection object of Entities that are related to the passed entity which are stored in the database. </summary>
	    ''' <param name="containingTransaction">A transaction which will contain the action to fetch the related Entities.</param>
	    ''' <param name="collectionToFill">Collection to fill with the entity objects retrieved from the persistent storage.</param>
	    ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
	    ''' <param name="sortClauses">The order by specifications for the sorting of the resultset, if any.</param>
	    ''' <param name="entityFactoryToUse">Factory to use to create new Entities during insertion, updates and deletions into the collection</param>
	    ''' <param name="vendorInstance">Required for RelationType.ManyToOne and RelationType.OneToMany: the VendorEntity instance the related entities should have a FK relationship with.</param>
	    ''' <param name="prefetchPathToUse">Prefetch path to execute, telling this method which related entities to prefetch and which subtypes to prefetch with the entities.</param>
	    ''' <returns>True if succeeded, false otherwise</returns>
	    ''' <remarks>The purpose of this method is to fetch a set of entities which are related to the passed Entity instance through the VendorReceiptVoucher entities. Due to the possibility that the amount of records to return this method has access to, is limited, a prefetchPath can be specified to pre-load related entities so an iterative fetch specification based on the size of the returned collection & other criteria becomes possible.</remarks>
		Public Overloads Function GetMultiUsingVendorCollectionViaVendorReceiptVoucher( _
				ByVal containingTransaction As ITransaction, _
				ByVal collectionToFill As IEntityCollection, _
				ByVal maxNumberOfItemsToReturn As Int64, _
				ByVal sortClauses As ISortExpression, _
				ByVal entityFactoryToUse As IEntityFactory, _
				ByVal vendorInstance As IEntity, _
				ByVal prefetchPathToUse As IPrefetchPath) as Boolean
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)

			Dim relations as RelationCollection = New RelationCollection()
			' This repeats the receipt-voucher joins of the paging overload, so changes to the
			' join chain have to be made in both places.
			relations.Add(BankAccountEntity.Relations.VendorReceiptVoucherEntityUsingStrBankAccountId, "VendorReceiptVoucher_")
			relations.Add(VendorReceiptVoucherEntity.Relations.VendorEntityUsingStrVendorId, "VendorReceiptVoucher_", String.Empty, JoinHint.None)

	        Dim filter As IPredicateExpression = New PredicateExpression()
	        ' The vendor field is compared against its current value, so vendorInstance must
	        ' already carry the value to match.
	        filter.Add(New FieldCompareValuePredicate(vendorInstance.Fields(1), ComparisonOperator.Equal))

			return GetMulti(containingTransaction, _
                     collectionToFill, _
                     maxNumberOfItemsToReturn, _
                     sortClauses, _
                     entityFactoryToUse, _
                     filter, _
                     relations, _
                     prefetchPathToUse)
		End Function


	    ''' <summary> Deletes entities of type 'BankAccountEntity' from the persistent storage using a transaction and the datafields of the accountInstance / bankInstance related entities to filter which entities to delete. </summary>
	    ''' <param name="containingTransaction">The transaction object to use to delete the related entities.</param>
	    ''' <param name="accountInstance">Account entity to use as a filter for the entity to delete</param>
	    ''' <param name="bankInstance">Bank entity to use as a filter for the entity to delete</param>
	    ''' <returns>The number of affected rows in the persistent storage by the delete.</returns>
	    ''' <remarks>Uses relationtype ManyToOne only.</remarks>
		Public Overloads Function DeleteMulti( _
			ByVal containingTransaction As ITransaction, _
			ByVal accountInstance As IEntity, _
			ByVal bankInstance As IEntity) as Integer
			Dim filterUsingForeignKeys As IPredicateExpression
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' The filter is built only from the FK values of the passed instances; no relations
			' are added, so the delete targets the bank account table alone.
			filterUsingForeignKeys = CreateFilterUsingForeignKeys(accountInstance, bankInstance, fieldsToReturn)
			' Returns the affected row count from the base delete, which runs inside
			' containingTransaction when one is supplied.
			Return MyBase.DeleteMulti(containingTransaction, filterUsingForeignKeys)
		End Function


	    ''' <summary> Updates entities of type 'BankAccountEntity' matching the filter, using a transaction. </summary>
	    ''' <param name="containingTransaction">The transaction to use for this Update action.</param>
	    ''' <param name="entityWithNewValues">The entity to update with as new values the datafields in this object with their new value. </param>
	    ''' <param name="accountInstance">Account entity to be used as a filter</param>
	    ''' <param name="bankInstance">Bank entity to be used as a filter</param>
	    ''' <returns>The total number of affected rows in the DB.</returns>
	    ''' <remarks>Uses relationtype ManyToOne only.</remarks>
		Public Overloads Function UpdateMulti( _
				ByVal entityWithNewValues As IEntity, _
				ByVal containingTransaction As ITransaction, _
				ByVal accountInstance As IEntity, _
				ByVal bankInstance As IEntity) as Integer
			Dim fieldsToReturn As IEntityFields = EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BankAccountEntity)
			' The same foreign-key filter as DeleteMulti, so the same rule holds: passing both
			' instances as Nothing leaves the update unfiltered.
			Dim filterUsingForeignKeys As IPredicateExpression = CreateFilterUsingForeignKeys(accountInstance, bankInstance, fieldsToReturn)
			' Unlike DeleteMulti, this method takes entityWithNewValues before the transaction.
			' Positional callers must keep that order.
			Return MyBase.UpdateMulti(entityWithNewValues, containingTransaction, filterUsingForeignKeys)
		End Function


	    ''' <summary> Determines which connection to use when using the passed transactionToUse transaction object in the dao call. </summary>
	    ''' <param name="transactionToUse">The transaction object passed to the data access method which is calling this method</param>
	    ''' <returns>IDbConnection</returns>
	    ''' <remarks>
	    ''' We've chosen for this solution as the user has to pass in a transaction object himself if he wants to execute
	    ''' the DAO method UsingTransaction, which indicates he wants to have the code to be executed inside the transaction
	    ''' specified. It also ensures the user is in charge of passing in already opened connections and the DAO will never open
	    ''' a new connection, it'll use the one inside the transaction (same for the commands), this in contrast with the problem that
	    ''' if we'd always construct new connection objects ourselves (and not through the ITransaction interface), a transaction would
	    ''' span over more than one connection which isn't what we want. As such, when a transaction is to be used, the DAO code will
	    ''' always use the connections and commands inside the transaction.
	    ''' <br></br><br></br>This is different when no transaction is used: in that case the query execution method of the DAO code
	    ''' obtains a new connection using the connection string inside the DataAccessAdapter and executes the query with that new connection, directly
	    ''' closing the connection after execution. This works in contrast with executing the query with a connection managed by the user because we
	    ''' don't want the user to worry about connection management: explicit transactions will scope multiple actions, otherwise not.
	    ''' </remarks>
		Protected Overrides Function DetermineConnectionToUse(ByVal transactionToUse As ITransaction) As System.Data.IDbConnection
			' All connection choice is delegated to DbUtils, keeping this DAO on the transaction's
			' connection when one is passed, as the remarks above describe.
			Return DbUtils.DetermineConnectionToUse(transactionToUse)
		End Function


	    ''' <summary> Creates a new DataAccesAdapter retrieved by the DbUtils entity, so with an open connection using the connectionstring present
	    ''' in the database definition for the datasource this DAO is targeted at.</summary>
	    ''' <returns>A new connection ready to use, ready with a connection through which the query to execute can take place</returns>
		Protected Overrides Function CreateDataAdapter() As System.Data.Common.DbDataAdapter
			' Adapter creation is also delegated to DbUtils, so every DAO sharing that helper
			' builds adapters the same way.
			return DbUtils.CreateDataAdapter()
		End Function


	    ''' <summary> Creates a filter using foreign key fields of related entity Account, Bank. These FK fields will be used to target all entities which have
	    ''' the same values as the accountInstance / bankInstance. </summary>
	    ''' <param name="accountInstance">Account entity to use as a filter source</param>
	    ''' <param name="bankInstance">Bank entity to use as a filter source</param>
	    ''' <param name="fieldsToReturn">EntityFields array with the fields to use on the left side of the equal sign in the filter</param>
	    ''' <returns>Ready to use filter.</returns>
		private function CreateFilterUsingForeignKeys (ByVal accountInstance As IEntity, _
														ByVal bankInstance As IEntity, _
														ByVal fieldsToReturn As IEntityFields) As IPredicateExpression
			Dim toReturn As IPredicateExpression = new PredicateExpression()
			' Each instance adds a predicate only when it is not Nothing, so either one can be
			' omitted. If both are Nothing the expression stays empty and does not narrow the
			' delete or update at all. Callers that mean to target a subset must pass at least one
			' instance.
			If accountInstance isnot nothing Then
				' DirectCast throws InvalidCastException unless accountInstance really is an
				' AccountEntity. The index 7 is a position in the BankAccountEntity field set and
				' must follow that entity's field order.
				toReturn.Add(new FieldCompareValuePredicate(fieldsToReturn(7), ComparisonOperator.Equal, DirectCast(accountInstance, AccountEntity).StrAccountId))
			End If
			If bankInstance isnot nothing Then
				' As with the account filter, bankInstance must be a BankEntity or the cast
				' throws. Index 3 is likewise a position in the BankAccountEntity field set.
				toReturn.Add(new FieldCompareValuePredicate(fieldsToReturn(3), ComparisonOperator.Equal, DirectCast(bankInstance, BankEntity).StrBankId))
			End If
			' Predicates added here are combined with the expression's default operator, so when
			' both instances are given a row must match both values.
			return toReturn
		End Function

	End Class
End Namespace
