Imports System
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class for the entity 'ServicePurchase'.<br/><br/>
	''' </summary>
	<Serializable()>
	Public MustInherit Class ServicePurchaseEntityBase
		Inherits CommonEntityBase


		Private WithEvents _currency As CurrencyEntity
		''' <summary>
		''' Per relation: load on every read, already loaded, and return an empty entity instead of
		''' Nothing when nothing is found.
		''' </summary>
		Private _alwaysFetchCurrency, _alreadyFetchedCurrency, _currencyReturnsNewIfNotFound As Boolean
		Private WithEvents _vendor As VendorEntity
		Private _alwaysFetchVendor, _alreadyFetchedVendor, _vendorReturnsNewIfNotFound As Boolean

		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated. It only holds
			''' constants.
			''' </summary>
			Private Sub New()
			End Sub
			''' <summary>Member name Currency</summary>
			Public Shared ReadOnly Currency As String = "Currency"
			''' <summary>Member name Vendor</summary>
			Public Shared ReadOnly Vendor As String = "Vendor"
		End Class

		''' <summary>
		''' Runs once per type before first use. Every instance shares both dictionaries, so a
		''' change made through CustomProperties or FieldsCustomProperties is seen by all.
		''' </summary>
		Shared Sub New()
			SetupCustomPropertyHashtables()
		End Sub


 		''' <summary> Initializes a new instance of the <see cref="ServicePurchaseEntityBase"/> class.</summary>
		Public Sub New()

			Me.InitClassEmpty(Nothing)
		End Sub

 		''' <summary> Initializes a new instance of the <see cref="ServicePurchaseEntityBase"/> class.</summary>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		Public Sub New(ByVal strServicePurchaseId As System.String)
	
			' Fetches at once with no validator and no prefetch path.
			Me.InitClassFetch(strServicePurchaseId, Nothing, Nothing)
		End Sub

 		''' <summary> Initializes a new instance of the <see cref="ServicePurchaseEntityBase"/> class.</summary>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Public Sub New(ByVal strServicePurchaseId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath)

			Me.InitClassFetch(strServicePurchaseId, Nothing, prefetchPathToUse)
		End Sub

 		''' <summary> Initializes a new instance of the <see cref="ServicePurchaseEntityBase"/> class.</summary>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="validator">The custom validator object for this ServicePurchaseEntityBase</param>
		Public Sub New(ByVal strServicePurchaseId As System.String, ByVal validator As SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			Me.InitClassFetch(strServicePurchaseId, validator, Nothing)
		End Sub

		''' <summary> Protected constructor for deserialization.</summary>
		''' <param name="info">serialization info.</param>
		''' <param name="context">context info.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
			' The keys read here must match the names written in GetObjectData. A renamed key
			' makes GetValue or GetBoolean fail.
			Me._currency = CType(info.GetValue("_currency", GetType(CurrencyEntity)), CurrencyEntity)
			' A currency serialized as Nothing gets no AfterSave handler.
			If Not Me._currency Is Nothing Then
				AddHandler Me._currency.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._currencyReturnsNewIfNotFound = info.GetBoolean("_currencyReturnsNewIfNotFound")
			Me._alwaysFetchCurrency = info.GetBoolean("_alwaysFetchCurrency")
			Me._alreadyFetchedCurrency = info.GetBoolean("_alreadyFetchedCurrency")

			Me._vendor = CType(info.GetValue("_vendor", GetType(VendorEntity)), VendorEntity)
			' The AfterSave handler is attached only when a vendor was restored.
			If Not Me._vendor Is Nothing Then
				AddHandler Me._vendor.AfterSave, AddressOf OnEntityAfterSave
			End If
			Me._vendorReturnsNewIfNotFound = info.GetBoolean("_vendorReturnsNewIfNotFound")
			Me._alwaysFetchVendor = info.GetBoolean("_alwaysFetchVendor")
			Me._alreadyFetchedVendor = info.GetBoolean("_alreadyFetchedVendor")


			' The fixup runs after the related members and flags are restored.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary> Performs the desync setup required for foreign keys which do not have their origin in a single-field primary key.</summary>
		''' <param name="fieldIndex">Index of the field to desync.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' When an FK field is changed directly, the matching related entity is detached.
			' resetFKFields is False so the value just written stays in place. The already-fetched
			' flag is cleared so the next read loads the entity for the new key.
			Select Case CType(fieldIndex, ServicePurchaseFieldIndex)
			Case ServicePurchaseFieldIndex.StrVendorId
				Me.DesetupSyncVendor(True, False)
				Me._alreadyFetchedVendor = False
			Case ServicePurchaseFieldIndex.StrCurrencyId
				Me.DesetupSyncCurrency(True, False)
				Me._alreadyFetchedCurrency = False

			Case Else
				' Any other field goes to the base handling.
				MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)

		End Select
		End Sub

		''' <summary> Gets the inheritance info provider instance of the project this entity instance is located in.</summary>
		''' <returns>ORMSupportClasses.IInheritanceInfoProvider instance</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As SD.LLBLGen.Pro.ORMSupportClasses.IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function
			
		''' <summary>Fixes up this entity after it has been deserialized.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a relation counts as loaded only if it came back in the XML.
			' Absent ones are lazy loaded on first access.
			Me._alreadyFetchedCurrency = (Not (Me._currency Is Nothing))
			Me._alreadyFetchedVendor = (Not (Me._vendor Is Nothing))
		End Sub

		''' <summary>
		''' Gets an array of all relations matching the FieldIndexes passed in. If the array is empty, no FieldIndexes were marked as FK fields. Only single field fks are returned.
		''' </summary>
		''' <param name="fieldName">The field to test the relations against</param>
		''' <returns>Relations targeting the field specified</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Return ServicePurchaseEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>
		''' Gets an array of all relations matching the FieldIndexes passed in. If the array is empty, no FieldIndexes were marked as FK fields. Only single field fks are returned.
		''' </summary>
		''' <param name="fieldName">The field to test the relations against</param>
		''' <returns>Relations targeting the field specified</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As System.String) As SD.LLBLGen.Pro.ORMSupportClasses.RelationCollection
			Dim toReturn As RelationCollection = New RelationCollection()
			' Only "Currency" and "Vendor" are mapped. Any other name returns an empty collection,
			' never Nothing.
			Select Case fieldName
				Case "Currency"
					toReturn.Add(Relations.CurrencyEntityUsingStrCurrencyId)
				Case "Vendor"
					toReturn.Add(Relations.VendorEntityUsingStrVendorId)
			End Select
			Return toReturn
		End Function


#If Not CF Then
		''' <summary>Gets the data of this entity during serialization so the dataset set can merge it</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectDataStart
			' __LLBLGENPRO_USER_CODE_REGION_END

			Dim toSerialize As IEntity
			Dim toSerializeCollection As IEntityCollection = Nothing

			toSerialize = Nothing
			toSerialize = Nothing
			' An entity marked for deletion serializes Nothing for its currency, but all three
			' flags are still written. The deserialization constructor reads every key
			' unconditionally.
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._currency
			End If
			info.AddValue("_currency", toSerialize)
			info.AddValue("_currencyReturnsNewIfNotFound", Me._currencyReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchCurrency", Me._alwaysFetchCurrency)
			info.AddValue("_alreadyFetchedCurrency", Me._alreadyFetchedCurrency)
			toSerialize = Nothing
			' Same rule for the vendor: Nothing when marked for deletion, flags always written.
			If Not Me.MarkedForDeletion Then
				toSerialize = Me._vendor
			End If
			info.AddValue("_vendor", toSerialize)
			info.AddValue("_vendorReturnsNewIfNotFound", Me._vendorReturnsNewIfNotFound)
			info.AddValue("_alwaysFetchVendor", Me._alwaysFetchVendor)
			info.AddValue("_alreadyFetchedVendor", Me._alreadyFetchedVendor)

			' This entity's own members are added first, then the base data.
			MyBase.GetObjectData(info, context)

			' __LLBLGENPRO_USER_CODE_REGION_START GetObjectDataEnd
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
#End If

#Region "Related Entity attributes"
		''' <summary>Sets the related entity property to the entity specified.</summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As System.String, ByVal entity As IEntity)
			Select Case propertyName
				Case "Currency"
					' The entity is marked as loaded before it is assigned, so a later Currency
					' read returns it instead of querying.
					_alreadyFetchedCurrency = True
					Me.Currency = CType(entity, CurrencyEntity)
				Case "Vendor"
					' Marked as loaded so a later Vendor read returns this instance instead of
					' querying.
					_alreadyFetchedVendor = True
					Me.Vendor = CType(entity, VendorEntity)
				Case Else
			End Select
		End Sub
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String)
	
			' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntity_1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Select Case fieldName
				Case "Currency"
					' Unknown field names are ignored silently in this method and in the two
					' methods around it.
					SetupSyncCurrency(relatedEntity)
				Case "Vendor"
					SetupSyncVendor(relatedEntity)
				Case Else
			End Select
			' __LLBLGENPRO_USER_CODE_REGION_START SetRelatedEntity_2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As System.String, ByVal signalRelatedEntityManyToOne As Boolean)
		
			Select Case fieldName
				Case "Currency"
					' The related side started this unlink, so it is not signalled back (False).
					' StrCurrencyId is reset (True).
					DesetupSyncCurrency(False, True)
				Case "Vendor"
					' Not signalled back. StrVendorId is reset.
					DesetupSyncVendor(False, True)
				Case Else

			End Select
		End Sub

		''' <summary>Gets a list of all entities this entity depends on. The actual instance returned will depend on the runtime state of the entity, as the relations defined for this entity can change over time.</summary>
		''' <returns>List of related entities this entity depends on, or an empty list if no dependencies are present at runtime.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Nothing is returned here. The currency and vendor are reported by
			' GetDependentRelatedEntities.
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities depending on this entity. The actual instance returned will depend on the runtime state of the entity, as the relations defined for this entity can change over time.</summary>
		''' <returns>List of related entities depending on this entity, or an empty list if no dependencies are present at runtime.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			' Only relations that are currently set are listed, so the list has zero to two
			' entries.
			If Not Me._currency Is Nothing Then
				toReturn.Add(Me._currency)
			End If
			If Not Me._vendor Is Nothing Then
				toReturn.Add(Me._vendor)
			End If
			Return toReturn
		End Function

		''' <summary>Gets a list of all entity collections required to be persisted for this entity. The entity itself is not included. The hierarchy is one level deep. So only collections directly required to be persisted are returned.</summary>
		''' <returns>List of entity collections which are required to be persisted as well.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' This entity has only n:1 relations, so there are no member collections to persist.
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			Return toReturn
		End Function

#End Region

		''' <summary> Fetches the contents of this ServicePurchase object using the PK specified.</summary>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strServicePurchaseId As System.String) As Boolean
			' Equivalent to the full overload with every option Nothing.
			Return Me.FetchUsingPK(strServicePurchaseId, CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath), CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.Context), CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList))
		End Function

		''' <summary> Fetches the contents of this ServicePurchase object using the PK specified and using the prefetch path specified. The prefetch path will be contained into a new IncludeFieldsList instance and will only contain fields of this object which are NOT excluded from fetch, (see entity field definition for ExcludeAlways to exclude a field from fetch). </summary>
		''' <remarks>A referential integrity check is performed, which will cause a failure if the fetch resulted in a state where a row fetched had a relationship to another row, which doesn't exist.
		''' For this check to succeed, all prefetch paths starting from a field have to be part of the prefetchPathToUse specified, otherwise the check will fail as the related data to check the existence
		''' for is not available. </remarks>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="prefetchPathToUse">The path to prefetch, as an object instance.</param>
		''' <returns>True if succeeded, false otherwise</returns>

		Public Function FetchUsingPK(ByVal strServicePurchaseId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return Me.FetchUsingPK(strServicePurchaseId, prefetchPathToUse, CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.Context), CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList))
		End Function

		''' <summary> Fetches the contents of this ServicePurchase object using the PK specified and using the context and prefetch path specified. Using this method the caller can specify a Context
		''' instance to use during the fetch. The prefetch path will be contained into a new IncludeFieldsList instance and will only contain fields of this object which are NOT excluded from
		''' fetch, (see entity field definition for ExcludeAlways to exclude a field from fetch). </summary>
		''' <remarks>A referential integrity check is performed, which will cause a failure if the fetch resulted in a state where a row fetched had a relationship to another row, which doesn't exist.
		''' For this check to succeed, all prefetch paths starting from a field have to be part of the prefetchPathToUse specified, otherwise the check will fail as the related data to check the existence
		''' for is not available. </remarks>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="prefetchPathToUse">The path to prefetch, as an object instance.</param>
		''' <param name="contextToUse">The context to set on the retrieval query.</param>
		''' <returns>True if succeeded, false otherwise</returns>

		Public Function FetchUsingPK(ByVal strServicePurchaseId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context) As Boolean
			' Passes Nothing for the field list, so every field is fetched.
			Return Me.Fetch(strServicePurchaseId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Fetches the contents of this ServicePurchase object using the PK specified, and the context and prefetch path specified, it uses the excludedIncludedFields parameter for excluding or including fields not normally
		''' fetched in the entity. The prefetch path specified will be matched with the exludedIncludedFields, which will determine which fields of this object will get actually fetched. <br/><br/>
		''' </summary>
		''' <remarks>A referential integrity check is performed, which will cause a failure if the fetch resulted in a state where a row fetched had a relationship to another row, which doesn't exist.
		''' For this check to succeed, all prefetch paths starting from a field have to be part of the prefetchPathToUse specified, otherwise the check will fail as the related data to check the existence
		''' for is not available. </remarks>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="prefetchPathToUse">The path to prefetch, as an object instance.</param>
		''' <param name="contextToUse">The context to set on the retrieval query.</param>
		''' <param name="excludedIncludedFields">The list of netry field which should be excluded or included from fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>

		Public Function FetchUsingPK(ByVal strServicePurchaseId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			Return Me.Fetch(strServicePurchaseId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary>Refetches this entity from the persistent storage. If the entity is New and doesn't exist in the persistent storage, this method will succeed with no action. Otherwise, if this entity isn't found in the persistent storage, it will throw an ORMEntityNotFoundException.</summary>
		''' <returns>True if Refetch succeeded.</returns>
		Public Overrides Function Refetch() As Boolean
			' The entity is fetched again by its current StrServicePurchaseId, with no prefetch
			' path, context or field list.
			Return Me.Fetch(Me.StrServicePurchaseId, CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath), CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.Context), CType(Nothing, SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList))
		End Function
		''' <summary>Tests original field value for null</summary>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As ServicePurchaseFieldIndex) As Boolean
			' Reads the IsNull flag on the field object, not the current value. The current value
			' is tested by TestCurrentFieldValueForNull.
			Return CType(Fields(CInt(fieldIndex)), SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests current field value for null</summary>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As ServicePurchaseFieldIndex) As Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A fresh relations object is built on every call.
			Return (New ServicePurchaseRelations()).GetAllRelations()
		End Function


		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency() As CurrencyEntity
			Return GetSingleCurrency(False)
		End Function

		''' <summary>Retrieves the related entity of type 'CurrencyEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'CurrencyEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleCurrency(ByVal forceFetch As Boolean) As CurrencyEntity
			' A fetch runs when the currency has not been loaded yet, when forceFetch is set, or
			' when AlwaysFetchCurrency is on. It never runs while this entity is being serialized,
			' being deserialized or in design mode, so reading the property in those states
			' returns only what _currency already holds.
			If (Not _alreadyFetchedCurrency Or forceFetch Or _alwaysFetchCurrency) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' When this returns False, no query is run and fetchResult stays False. What
				' happens next then depends only on CurrencyReturnsNewIfNotFound and on whether a
				' currency is already set.
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(ServicePurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId)
				Dim newEntity As CurrencyEntity = New CurrencyEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrCurrencyId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						' When a context is active, the instance the context already tracks for
						' that row is used in place of the freshly fetched one. One context
						' therefore never holds two objects for the same currency.
						newEntity = CType(Me.ActiveContext.Get(newEntity), CurrencyEntity)
					End If
					Me.Currency = newEntity
				Else
					' With ReturnsNewIfNotFound on, a failed lookup yields an empty CurrencyEntity
					' rather than Nothing. If lazy loading was skipped, an existing _currency is
					' kept, and the empty entity is used only when none was set.
					If _currencyReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_currency Is Nothing)) Then
							Me.Currency = newEntity
						End If
					Else
						Me.Currency = Nothing
					End If
				End If
				' Only a successful fetch marks the currency as loaded. After a miss or a skipped
				' load, the next Currency read queries again.
				_alreadyFetchedCurrency = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _currency
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor() As VendorEntity
			Return GetSingleVendor(False)
		End Function

		''' <summary>Retrieves the related entity of type 'VendorEntity', using a relation of type 'n:1'</summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related entity and will refetch the entity from the persistent storage</param>
		''' <returns>A fetched entity of type 'VendorEntity' which is related to this entity.</returns>
		Public Overridable Function GetSingleVendor(ByVal forceFetch As Boolean) As VendorEntity
			' Same rule as for Currency: load when not yet fetched, forced, or AlwaysFetchVendor
			' is set. Never load during serialization, deserialization or design mode.
			If (Not _alreadyFetchedVendor Or forceFetch Or _alwaysFetchVendor) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				Dim performLazyLoading As Boolean = Me.CheckIfLazyLoadingShouldOccur(ServicePurchaseEntityBase.Relations.VendorEntityUsingStrVendorId)
				Dim newEntity As VendorEntity = New VendorEntity()
				If Me.ParticipatesInTransaction Then
					Me.Transaction.Add(newEntity)
				End If
				Dim fetchResult As Boolean = False
				If performLazyLoading Then
					fetchResult = newEntity.FetchUsingPK(Me.StrVendorId)
				End If
				If fetchResult Then
					If Not Me.ActiveContext Is Nothing Then
						newEntity = CType(Me.ActiveContext.Get(newEntity), VendorEntity)
					End If
					Me.Vendor = newEntity
				Else
					' With VendorReturnsNewIfNotFound on, a failed lookup yields an empty
					' VendorEntity, and an already set vendor survives a skipped load. With it
					' off, Vendor becomes Nothing.
					If _vendorReturnsNewIfNotFound Then
						If performLazyLoading OrElse (Not performLazyLoading AndAlso (_vendor Is Nothing)) Then
							Me.Vendor = newEntity
						End If
					Else
						Me.Vendor = Nothing
					End If
				End If
				' A miss or a skipped load leaves the flag False, so the next Vendor read tries
				' again.
				_alreadyFetchedVendor = fetchResult
				If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
					Me.Transaction.Remove(newEntity)
				End If
			End If
			Return _vendor
		End Function

		''' <summary> Adds the internals to the active context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' Related entities share this entity's context, so GetSingleCurrency and
			' GetSingleVendor resolve them against the same tracked instances.
			If Not _currency Is Nothing Then
				_currency.ActiveContext = Me.ActiveContext
			End If
			If Not _vendor Is Nothing Then
				_vendor.ActiveContext = Me.ActiveContext
			End If
		End Sub

		''' <summary> Performs the insert action of a new Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function InsertEntity() As Boolean
			Dim dao As ServicePurchaseDAO = CType(CreateDAOInstance(), ServicePurchaseDAO)
			' The insert runs in this entity's transaction, if there is one.
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As ServicePurchaseDAO = CType(CreateDAOInstance(), ServicePurchaseDAO)
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary> Performs the update action of an existing Entity to the persistent storage.</summary>
		''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As ServicePurchaseDAO = CType(CreateDAOInstance(), ServicePurchaseDAO)
			' updateRestriction is passed to the DAO with the UPDATE, for concurrency checks.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function

		''' <summary> Initializes the class with empty data, as if it is a new Entity.</summary>
		''' <param name="validatorToUse">Validator to use.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			OnInitializing()
			' A new, unfetched field set. IsNew is True until a save or fetch.
			Me.Fields = CreateFields()
			Me.IsNew = True
			Me.Validator = validatorToUse
			InitClassMembers()
			OnInitialized()
		End Sub

		''' <summary>Creates entity fields object for this entity. Used in constructor to setup this entity in a polymorphic scenario.</summary>
		Protected Overridable Function CreateFields() As IEntityFields
			Return EntityFieldsFactory.CreateEntityFieldsObject(LORLETO.MelvoLor.DAL.EntityType.ServicePurchaseEntity)
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function

		''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types which aren't of type nullable(of T)</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
		End Function

		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			' Both keys are always present, with Nothing as the value when the relation is not
			' set.
			toReturn.Add("Currency", _currency)
			toReturn.Add("Vendor", _vendor)
			Return toReturn
		End Function

		''' <summary> Initializes the the entity and fetches the data related to the entity in this entity.</summary>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="validator">The validator object for this ServicePurchaseEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strServicePurchaseId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			OnInitializing()
			Me.Validator = validator
			' Members are reset before the fields exist and before Fetch runs, so a successful
			' fetch is not undone by the reset.
			InitClassMembers()
			Me.Fields = CreateFields()
			' The key given to the constructor is fetched at once. When no row matches, IsNew
			' stays True.
			Dim wasSuccesful As Boolean = Fetch(strServicePurchaseId, prefetchPathToUse, Nothing, Nothing)
			Me.IsNew = Not wasSuccesful
			OnInitialized()
		End Sub

		''' <summary> Initializes the class members</summary>
		Private Sub InitClassMembers()
			_currency = Nothing
			' By default a missing currency reads as an empty CurrencyEntity, not Nothing.
			_currencyReturnsNewIfNotFound = True
			_alwaysFetchCurrency = False
			_alreadyFetchedCurrency = False
			_vendor = Nothing
			' By default a missing vendor reads as an empty VendorEntity.
			_vendorReturnsNewIfNotFound = True
			_alwaysFetchVendor = False
			_alreadyFetchedVendor = False

			' Dependency injection runs after the relation members are reset and before
			' OnInitClassMembersComplete.
			PerformDependencyInjection()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitClassMembersComplete()
		End Sub


	#Region "Custom Property Hashtable Setup"
		''' <summary> Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			' Each field gets its own empty dictionary. The keys must match the field property
			' names to be found by name.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrServicePurchaseId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocument", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrOriginalDocumentType", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrCurrencyId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExpenses", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecExchangeRate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrRemarks", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVendorPurchaseNumber", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionDiscount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecTransactionAmount", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnPosted", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmPostedDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrGeneralLedgerId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmExpectedPaymentDate", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DecAmountAllocated", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("BlnVoid", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrUserName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrVer", fieldHashtable)
		End Sub
	#End Region


		#Region "Private Entity Sync logic"
		''' <summary> Will desetup the related entity of type 'CurrencyEntity', using the referenced PK if available, otherwise it will search for the PK. This to effectively break the relation.</summary>
		''' <param name="signalRelatedEntity">If set to true, will signal to the related entity that the relation is to be broken</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the PK of the related entity</param>
		Private Sub DesetupSyncCurrency(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)

			' __LLBLGENPRO_USER_CODE_REGION_START DesetupSyncCurrency1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.PerformDesetupSyncRelatedEntity(Me._currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", ServicePurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, True, signalRelatedEntity, "ServicePurchase", resetFKFields, New Integer(0) {(CInt(ServicePurchaseFieldIndex.StrCurrencyId))})
			' _currency is cleared only after PerformDesetupSyncRelatedEntity, which still needs
			' the old instance to detach from it.
			Me._currency = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START DesetupSyncCurrency2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Will setup the related entity of type 'CurrencyEntity', using the passed entity passed. This to effectively create the relation.</summary>
		''' <param name="relatedEntity">The entity to set as related entity.</param>
		Private Sub SetupSyncCurrency(ByVal relatedEntity As IEntity)
			' The reference check keeps a re-assignment of the same instance from running
			' DesetupSyncCurrency. That call would otherwise clear StrCurrencyId and unhook the
			' change handler.
			If Not Object.ReferenceEquals(Me._currency, relatedEntity) Then
				' The old currency is unlinked, with signal and FK reset, before _currency is
				' overwritten. The desetup needs the old reference to remove its handler.
				DesetupSyncCurrency(True, True)
				Me._currency = CType(relatedEntity, CurrencyEntity)
				' The new currency is hooked with the current already-fetched flag. The empty
				' string array means no extra fields are synced.
				Me.PerformSetupSyncRelatedEntity(Me._currency, New PropertyChangedEventHandler(AddressOf OnCurrencyPropertyChanged), "Currency", ServicePurchaseEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, True, _alreadyFetchedCurrency, New String() {})
				' __LLBLGENPRO_USER_CODE_REGION_START SetupSyncCurrency
				' __LLBLGENPRO_USER_CODE_REGION_END
			End If
		End Sub

		''' <summary>Handles property changed events on the ServicePurchase entity.</summary>
		''' <param name="sender">The object which raised the event</param>
		''' <param name="e">The eventArgs, holding the info about which property was changed.</param>
		''' <remarks>Some properties of event args are set to String.Empty when an event was raised through a chain of objects</remarks>
		Private Sub OnCurrencyPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' __LLBLGENPRO_USER_CODE_REGION_START OnCurrencyPropertyChanged
			Select Case e.PropertyName

				Case Else

			End Select
	
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		''' <summary> Will desetup the related entity of type 'VendorEntity', using the referenced PK if available, otherwise it will search for the PK. This to effectively break the relation.</summary>
		''' <param name="signalRelatedEntity">If set to true, will signal to the related entity that the relation is to be broken</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the PK of the related entity</param>
		Private Sub DesetupSyncVendor(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)

			' __LLBLGENPRO_USER_CODE_REGION_START DesetupSyncVendor1
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.PerformDesetupSyncRelatedEntity(Me._vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", ServicePurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, True, signalRelatedEntity, "ServicePurchase", resetFKFields, New Integer(0) {(CInt(ServicePurchaseFieldIndex.StrVendorId))})
			' Cleared after the desetup call, which still needs the old vendor instance.
			Me._vendor = Nothing
			' __LLBLGENPRO_USER_CODE_REGION_START DesetupSyncVendor2
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary> Will setup the related entity of type 'VendorEntity', using the passed entity passed. This to effectively create the relation.</summary>
		''' <param name="relatedEntity">The entity to set as related entity.</param>
		Private Sub SetupSyncVendor(ByVal relatedEntity As IEntity)
			If Not Object.ReferenceEquals(Me._vendor, relatedEntity) Then
				' The old vendor is unlinked and StrVendorId reset before the new one is stored.
				DesetupSyncVendor(True, True)
				Me._vendor = CType(relatedEntity, VendorEntity)
				Me.PerformSetupSyncRelatedEntity(Me._vendor, New PropertyChangedEventHandler(AddressOf OnVendorPropertyChanged), "Vendor", ServicePurchaseEntityBase.Relations.VendorEntityUsingStrVendorId, True, _alreadyFetchedVendor, New String() {})
				' __LLBLGENPRO_USER_CODE_REGION_START SetupSyncVendor
				' __LLBLGENPRO_USER_CODE_REGION_END
			End If
		End Sub

		''' <summary>Handles property changed events on the ServicePurchase entity.</summary>
		''' <param name="sender">The object which raised the event</param>
		''' <param name="e">The eventArgs, holding the info about which property was changed.</param>
		''' <remarks>Some properties of event args are set to String.Empty when an event was raised through a chain of objects</remarks>
		Private Sub OnVendorPropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			' __LLBLGENPRO_USER_CODE_REGION_START OnVendorPropertyChanged
			Select Case e.PropertyName

				Case Else

			End Select
	
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub
		#End Region


		''' <summary> Fetches the contents of this ServicePurchase object using the PK specified, and the context and prefetch path specified, it uses the excludedIncludedFields parameter for excluding or including fields not normally
		''' fetched in the entity. The prefetch path specified will be matched with the exludedIncludedFields, which will determine which fields of this object will get actually fetched. <br/><br/>
		''' </summary>
		''' <remarks>A referential integrity check is performed, which will cause a failure if the fetch resulted in a state where a row fetched had a relationship to another row, which doesn't exist.
		''' For this check to succeed, all prefetch paths starting from a field have to be part of the prefetchPathToUse specified, otherwise the check will fail as the related data to check the existence
		''' for is not available. </remarks>
		''' <param name="strServicePurchaseId">PK value for ServicePurchase which data should be fetched into this ServicePurchase object</param>
		''' <param name="prefetchPathToUse">The path to prefetch, as an object instance.</param>
		''' <param name="contextToUse">The context to set on the retrieval query.</param>
		''' <param name="excludedIncludedFields">The list of netry field which should be excluded or included from fetch.</param>
		''' <returns>True if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strServicePurchaseId As System.String, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath, ByVal contextToUse As SD.LLBLGen.Pro.ORMSupportClasses.Context, ByVal excludedIncludedFields As SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
		
			Try
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' The key value is written into field 1 directly rather than through SetValue, so
				' the DAO's FetchExisting can read it from this entity's fields.
				Me.Fields(1).ForcedCurrentValueWrite(strServicePurchaseId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row gives False, not an exception. Only the Fetched state counts as
				' success.
				Return (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates the DAO instance responsible for fetch actions.</summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return DAOFactory.CreateServicePurchaseDAO()
		End Function
			
		''' <summary> Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory
			Return New ServicePurchaseEntityFactory()
		End Function
		
#Region "Class Property Declarations"
		''' <summary> The relations object holding all relations of this entity with other entity classes.</summary>
		Public Shared ReadOnly Property Relations() As ServicePurchaseRelations
			Get
				' Every read creates a new relations object.
				Return New ServicePurchaseRelations()
			End Get
		End Property

		''' <summary> The custom properties for this entity type </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				Return _customProperties
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the 'Currency' relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathCurrency() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement 
			Get
				' This indexes (0) and relies on GetRelationsForField("Currency") returning
				' exactly one relation. ServicePurchaseEntity is the entity type
				' LLBLGenProEntityTypeValue returns for this entity.
				Return New PrefetchPathElement(New CurrencyCollection(), CType(GetRelationsForField("Currency")(0), IEntityRelation), CInt(EntityType.ServicePurchaseEntity), CInt(EntityType.CurrencyEntity), 0, Nothing, Nothing, Nothing, "Currency", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property

		''' <summary>Returns a new IPrefetchPathElement object which contains in it the information to prefetch the 'Vendor' relation of this entity.</summary>
		Public Shared ReadOnly Property PrefetchPathVendor() As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPathElement 
			Get
				' This relies on "Vendor" mapping to one relation in GetRelationsForField.
				Return New PrefetchPathElement(New VendorCollection(), CType(GetRelationsForField("Vendor")(0), IEntityRelation), CInt(EntityType.ServicePurchaseEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, Nothing, "Vendor", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
			End Get
		End Property


		''' <summary> The name of the LLBLGenPro entity (Designer) </summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				Return "ServicePurchaseEntity"
			End Get
		End Property

		''' <summary> The custom properties for this entity type </summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				Return CustomProperties
			End Get
		End Property
		''' <summary> The custom properties for the type of this entity instance. </summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property
		''' <summary> The custom properties for the type of this entity instance. </summary>
		<Browsable(False), XmlIgnore()>
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary>Member for property for CntId</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' The True argument asks GetValue for a default when the field is null, so
				' non-nullable properties never return Nothing. CntId has no setter in this class.
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.CntId)), True), System.Int32)
			End Get
		End Property
		''' <summary>Member for property for StrServicePurchaseId</summary>
		Public Overridable Property StrServicePurchaseId() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrServicePurchaseId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrServicePurchaseId)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DtmDate</summary>
		Public Overridable Property DtmDate() As System.DateTime
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DtmDate)), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue((CInt(ServicePurchaseFieldIndex.DtmDate)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrVendorId</summary>
		Public Overridable Property StrVendorId() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrVendorId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrVendorId)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrOriginalDocument</summary>
		Public Overridable Property StrOriginalDocument() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrOriginalDocument)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrOriginalDocument)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrOriginalDocumentType</summary>
		Public Overridable Property StrOriginalDocumentType() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrOriginalDocumentType)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrOriginalDocumentType)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrCurrencyId</summary>
		Public Overridable Property StrCurrencyId() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrCurrencyId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrCurrencyId)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DecExpenses</summary>
		Public Overridable Property DecExpenses() As System.Double
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DecExpenses)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue((CInt(ServicePurchaseFieldIndex.DecExpenses)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DecExchangeRate</summary>
		Public Overridable Property DecExchangeRate() As System.Double
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DecExchangeRate)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue((CInt(ServicePurchaseFieldIndex.DecExchangeRate)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrRemarks</summary>
		Public Overridable Property StrRemarks() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrRemarks)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrRemarks)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrVendorPurchaseNumber</summary>
		Public Overridable Property StrVendorPurchaseNumber() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrVendorPurchaseNumber)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrVendorPurchaseNumber)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DecTransactionDiscount</summary>
		Public Overridable Property DecTransactionDiscount() As System.Double
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DecTransactionDiscount)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue((CInt(ServicePurchaseFieldIndex.DecTransactionDiscount)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DecTransactionAmount</summary>
		Public Overridable Property DecTransactionAmount() As System.Double
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DecTransactionAmount)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue((CInt(ServicePurchaseFieldIndex.DecTransactionAmount)), value, True)
			End Set
		End Property
		''' <summary>Member for property for BlnPosted</summary>
		Public Overridable Property BlnPosted() As System.Boolean
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.BlnPosted)), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				SetValue((CInt(ServicePurchaseFieldIndex.BlnPosted)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DtmPostedDate</summary>
		Public Overridable Property DtmPostedDate() As System.Nullable(Of System.DateTime)
			Get
				' False returns Nothing for a null field, which becomes an empty Nullable instead
				' of a default date.
				Dim result = GetValue((CInt(ServicePurchaseFieldIndex.DtmPostedDate)), False)
				If (result Is Nothing) Then
					Return CType(Nothing, System.Nullable(Of System.DateTime))
				else
					Return CType(result, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				SetValue((CInt(ServicePurchaseFieldIndex.DtmPostedDate)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrGeneralLedgerId</summary>
		Public Overridable Property StrGeneralLedgerId() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrGeneralLedgerId)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrGeneralLedgerId)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DtmExpectedPaymentDate</summary>
		Public Overridable Property DtmExpectedPaymentDate() As System.Nullable(Of System.DateTime)
			Get
				' A null date stays an empty Nullable rather than a default DateTime.
				Dim result = GetValue((CInt(ServicePurchaseFieldIndex.DtmExpectedPaymentDate)), False)
				If (result Is Nothing) Then
					Return CType(Nothing, System.Nullable(Of System.DateTime))
				else
					Return CType(result, System.Nullable(Of System.DateTime))
				End If
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				SetValue((CInt(ServicePurchaseFieldIndex.DtmExpectedPaymentDate)), value, True)
			End Set
		End Property
		''' <summary>Member for property for BlnAllocated</summary>
		Public Overridable Property BlnAllocated() As System.Boolean
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.BlnAllocated)), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				SetValue((CInt(ServicePurchaseFieldIndex.BlnAllocated)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DecAmountAllocated</summary>
		Public Overridable Property DecAmountAllocated() As System.Double
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DecAmountAllocated)), True), System.Double)
			End Get
			Set(ByVal value As System.Double)
				SetValue((CInt(ServicePurchaseFieldIndex.DecAmountAllocated)), value, True)
			End Set
		End Property
		''' <summary>Member for property for BlnVoid</summary>
		Public Overridable Property BlnVoid() As System.Boolean
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.BlnVoid)), True), System.Boolean)
			End Get
			Set(ByVal value As System.Boolean)
				SetValue((CInt(ServicePurchaseFieldIndex.BlnVoid)), value, True)
			End Set
		End Property
		''' <summary>Member for property for SintRecVer</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.SintRecVer)), True), System.Int16)
			End Get
			Set(ByVal value As System.Int16)
				SetValue((CInt(ServicePurchaseFieldIndex.SintRecVer)), value, True)
			End Set
		End Property
		''' <summary>Member for property for DtmDateEntered</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.DtmDateEntered)), True), System.DateTime)
			End Get
			Set(ByVal value As System.DateTime)
				SetValue((CInt(ServicePurchaseFieldIndex.DtmDateEntered)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrUserName</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrUserName)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrUserName)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrTerminalName</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrTerminalName)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrTerminalName)), value, True)
			End Set
		End Property
		''' <summary>Member for property for StrVer</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CType(GetValue((CInt(ServicePurchaseFieldIndex.StrVer)), True), System.String)
			End Get
			Set(ByVal value As System.String)
				SetValue((CInt(ServicePurchaseFieldIndex.StrVer)), value, True)
			End Set
		End Property


		''' <summary>Gets the singular related entity of type 'CurrencyEntity' which is related to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property Currency() As CurrencyEntity
			Get
				Return Me.GetSingleCurrency(False)
			End Get
			Set
				' During deserialization the link is restored directly. Otherwise the change is
				' handed to the currency entity under the name "ServicePurchase" and not written
				' to _currency here. _currency changes only through the Setup/DesetupSync methods,
				' the deserialization constructor, InitClassMembers and AlreadyFetchedCurrency.
				If Me.IsDeserializing Then
					SetupSyncCurrency(value)
				Else
					' Assigning Nothing when no currency is linked does nothing.
					If value Is Nothing Then
						If Not Me._currency Is Nothing Then
							Me._currency.UnsetRelatedEntity(Me, "ServicePurchase")
						End If
					Else
						' Assigning the instance that is already linked does nothing.
						If value IsNot Me._currency Then
							value.SetRelatedEntity(Me, "ServicePurchase")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating if the field(s), mapped onto the related entity's field(s) targeted by this property, is/are always fetched when the owning entity of this property is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchCurrency() As Boolean
			Get
				Return Me._alwaysFetchCurrency
			End Get
			Set
				Me._alwaysFetchCurrency = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating if the property for the related Entity of type 'CurrencyEntity' is already fetched (in use Lazy Loading)</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedCurrency() As Boolean
			Get
				Return Me._alreadyFetchedCurrency
			End Get
			Set
				' Turning the flag from True to False drops the cached currency, so the next
				' Currency read fetches again. Setting it to True loads nothing and only stops
				' lazy loading.
				If Me._alreadyFetchedCurrency AndAlso Not value Then
					Me._currency = Nothing
				End If
				Me._alreadyFetchedCurrency = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating if the relation of type 'Currency' should return a new instance of 'CurrencyEntity' if the related entity returned by the relation is null. If set to false and the related entity is null, null is returned. (Property is used for LazyLoading)</summary>
		<Browsable(False)>
		Public Property CurrencyReturnsNewIfNotFound() As Boolean
			Get
				Return Me._currencyReturnsNewIfNotFound
			End Get
			Set
				Me._currencyReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>Gets the singular related entity of type 'VendorEntity' which is related to this entity.</summary>
		<Browsable(False)>
		Public Overridable Property Vendor() As VendorEntity
			Get
				Return Me.GetSingleVendor(False)
			End Get
			Set
				' During deserialization the link is restored directly. Otherwise the vendor
				' entity is asked to link or unlink itself under "ServicePurchase".
				If Me.IsDeserializing Then
					SetupSyncVendor(value)
				Else
					If value Is Nothing Then
						If Not Me._vendor Is Nothing Then
							Me._vendor.UnsetRelatedEntity(Me, "ServicePurchase")
						End If
					Else
						If value IsNot Me._vendor Then
							value.SetRelatedEntity(Me, "ServicePurchase")
						End If
					End If
				End If
			End Set
		End Property

		''' <summary>Gets or sets a value indicating if the field(s), mapped onto the related entity's field(s) targeted by this property, is/are always fetched when the owning entity of this property is fetched.</summary>
		<Browsable(False)>
		Public Property AlwaysFetchVendor() As Boolean
			Get
				Return Me._alwaysFetchVendor
			End Get
			Set
				Me._alwaysFetchVendor = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating if the property for the related Entity of type 'VendorEntity' is already fetched (in use Lazy Loading)</summary>
		<Browsable(False)>
		Public Property AlreadyFetchedVendor() As Boolean
			Get
				Return Me._alreadyFetchedVendor
			End Get
			Set
				' Turning the flag from True to False drops the cached vendor, so the next Vendor
				' read fetches again.
				If Me._alreadyFetchedVendor AndAlso Not value Then
					Me._vendor = Nothing
				End If
				Me._alreadyFetchedVendor = value
			End Set
		End Property

		''' <summary>Gets or sets a value indicating if the relation of type 'Vendor' should return a new instance of 'VendorEntity' if the related entity returned by the relation is null. If set to false and the related entity is null, null is returned. (Property is used for LazyLoading)</summary>
		<Browsable(False)>
		Public Property VendorReturnsNewIfNotFound() As Boolean
			Get
				Return Me._vendorReturnsNewIfNotFound
			End Get
			Set
				Me._vendorReturnsNewIfNotFound = value
			End Set
		End Property
		''' <summary>Returns the ServicePurchaseEntity LLBLGenProIsInHierarchyOfType value</summary>
		<Browsable(False)>
		<XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Returns the ServicePurchaseEntity LLBLGenProIsSubType value</summary>
		<Browsable(False)>
		<XmlIgnore()>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property
		''' <summary>Returns the ServicePurchaseEntity LLBLGenProEntityTypeValue value</summary>
		<Browsable(False)>
		<XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This must stay equal to the first entity type passed in PrefetchPathCurrency and
				' PrefetchPathVendor.
				Return CInt(EntityType.ServicePurchaseEntity)
			End Get
		End Property
#End Region

	End Class
End Namespace
