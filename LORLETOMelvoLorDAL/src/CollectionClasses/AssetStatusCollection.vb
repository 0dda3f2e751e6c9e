' Keeps a fetchable, serializable list of AssetStatusEntity objects that fills itself through
' AssetStatusDAO. Every instance fetch method clears the list unless SuppressClearInGetMulti is
' set, makes a new DAO from DAOFactory, and passes the list itself with its Transaction and
' EntityFactoryToUse, so the DAO loads rows straight into this instance. Shorter overloads fill in
' defaults from MaxNumberOfItemsToReturn, SortClauses and zero page values. Each related type
' (asset type, location, manufacturer, vendor) has one paged entry point and one prefetch-path
' entry point. The shared GetMultiAsDataTable and the instance GetScalar return query results
' directly and never change the list's contents.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses

Namespace CollectionClasses
	''' <summary>
	''' The Serializable attribute works together with the protected serialization constructor
	''' below, which hands all state restoration to the base class.
	''' </summary>
	<Serializable()> _
	Public Class AssetStatusCollection
		Inherits EntityCollectionBase(Of AssetStatusEntity)

		''' <summary>
		''' Uses AssetStatusEntityFactory, so every entity the DAO makes while filling this list is
		''' an AssetStatusEntity.
		''' </summary>
		Public Sub New()
			MyBase.New(New AssetStatusEntityFactory())
		End Sub

		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of AssetStatusEntity))
			MyBase.New(New AssetStatusEntityFactory())
			' AddRange runs after the base constructor has set the factory, so the list is fully
			' built before the initial items are added.
			Me.AddRange(initialContents)
		End Sub

		''' <summary>
		''' The factory given here becomes EntityFactoryToUse, which every GetMulti method below
		''' passes to the DAO to build the fetched entities.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub

		#Region "Constructor for serialization"
		''' <summary>
		''' CONSTRUCTOR for serialization
		''' </summary>
		''' <param name="info">Serialization info.</param>
		''' <param name="context">Context info.</param>
		''' <remarks>Used for deserialization of the object.</remarks>
		Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			' Only forwards to the base class, which restores the list's state from the serialized
			' data.
			MyBase.New(info, context)
		End Sub
		#End Region


		''' <summary>Creates a new instance of the DAO class for building the SQL Statement, executing the SQL statement and refreshing the datacontent of the collection through a fresh fetch from the database</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Each call returns a fresh DAO from DAOFactory; the fetch methods below also make
			' their own DAO on every call instead of keeping one.
			Return DAOFactory.CreateAssetStatusDAO()
		End Function

		''' <summary>Creates a new Transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Builds a transaction with the requested isolation level and name, for the base class
			' to use when it needs a new one.
			Return New Transaction(levelOfIsolation, name)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity) As Boolean
			' Takes the maximum item count and sort from the list's own properties and passes zero
			' for the page number and page size.
			Return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			' Keeps the caller's limit and sort and passes zero for both paging values.
			Return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clearing first makes the fetched rows replace the current contents. With
			' SuppressClearInGetMulti set, a second call for another asset type adds its rows
			' after the first call's rows.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' Passing Me as the target makes the DAO fill this list in place, and passing
			' Me.Transaction makes the query run inside the list's current transaction. The
			' Boolean result comes straight from the DAO.
			Return dao.GetMultiUsingAssetTypeCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetTypeInstance, pageNumber, pageSize)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The prefetch route takes no paging arguments, so it cannot be combined with a page
			' request.
			Return GetMultiManyToManyUsingAssetTypeCollectionViaAsset(assetTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Overridable Function GetMultiManyToManyUsingAssetTypeCollectionViaAsset(ByVal assetTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' Same clear-then-fill order as the paged version, but the prefetch path goes to the
			' DAO so that related entities are loaded along with these ones.
			Return dao.GetMultiUsingAssetTypeCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetTypeInstance, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity) As Boolean
			' Location filter overloads follow the same defaulting chain as the asset type ones:
			' instance limit and sort, then zero page values.
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' The location instance goes to the DAO's location-based method, which selects
			' statuses through the Asset relation for that location.
			Return dao.GetMultiUsingLocationCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, locationInstance, pageNumber, pageSize)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Fills the limit and sort from the instance's properties before calling the
			' Overridable prefetch overload.
			Return GetMultiManyToManyUsingLocationCollectionViaAsset(locationInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Overridable Function GetMultiManyToManyUsingLocationCollectionViaAsset(ByVal locationInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' The clear happens before the DAO runs, so if the fetch fails partway, the list stays
			' empty or holds only what the DAO added.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			Return dao.GetMultiUsingLocationCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, locationInstance, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity) As Boolean
			' Manufacturer filter entry point. It defaults to the list's own limit and sort and
			' passes zero paging values.
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' The manufacturer instance is the only argument that differs from the other paged
			' routes. Transaction, target list and factory are passed the same way.
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, pageNumber, pageSize)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingManufacturerCollectionViaAsset(manufacturerInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Overridable Function GetMultiManyToManyUsingManufacturerCollectionViaAsset(ByVal manufacturerInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' The Overridable prefetch route for manufacturers. A subclass overriding it also
			' changes the two-argument overload at 138, which calls this one.
			Return dao.GetMultiUsingManufacturerCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, manufacturerInstance, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity) As Boolean
			' Vendor filter entry point, built the same way as the other relations.
			Return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' The same clear rule applies here. Callers who gather statuses for several vendors
			' into one list must set SuppressClearInGetMulti first.
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' Vendor-based paged fetch, filled straight into this list.
			Return dao.GetMultiUsingVendorCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, pageNumber, pageSize)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingVendorCollectionViaAsset(vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function

		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
		Public Overridable Function GetMultiManyToManyUsingVendorCollectionViaAsset(ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			If Not SuppressClearInGetMulti Then
				Me.Clear()
			End If
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' Vendor prefetch fetch. It takes the same clear step and passes the same transaction
			' and factory as the paged route.
			Return dao.GetMultiUsingVendorCollectionViaAsset(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, vendorInstance, prefetchPathToUse)
		End Function

		''' <summary>
		''' Shared method with no instance, so no transaction, clear or entity factory is used, and
		''' the rows come back as a new DataTable instead of entities. Relations default to Nothing
		''' and the paging values to zero.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function

		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function

		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' The DAO takes its arguments in a different order than this method: limit and sort
			' first, then filter and relations, then paging.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		Public Function GetScalar(ByVal fieldIndex As AssetStatusFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' The shortest GetScalar overload passes Nothing for the expression, filter, relations
			' and group-by.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As AssetStatusFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As AssetStatusFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Adds the filter only; relations and group-by stay Nothing.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		Public Function GetScalar(ByVal fieldIndex As AssetStatusFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations fill the fifth slot as Nothing, and the group-by collection goes into the
			' last slot of the full overload.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		Public Overridable Function GetScalar(ByVal fieldIndex As AssetStatusFieldIndex, ByVal expressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' A one-field set is built because the scalar query selects exactly one column from
			' AssetStatus.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' The field keeps an expression it already has unless the caller passes one. For
			' example, if the factory gives the field expression E and the caller passes Nothing,
			' E stays; if the caller passes X, X replaces E.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' The aggregate follows the same rule: a non-None aggregate from the caller always
			' wins, and None from the caller keeps an aggregate the field already has. For
			' example, if the field holds Count and the caller passes None, Count stays; if the
			' caller passes Max, Max is used.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If

			Dim dao As AssetStatusDAO = DAOFactory.CreateAssetStatusDAO()
			' The scalar query uses the list's Transaction, so it sees uncommitted changes made in
			' that transaction. The DAO's result goes back as an untyped Object for the caller to
			' cast.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

	End Class
End Namespace
