Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
    Partial Public MustInherit Class AccountChequeEntityBase
        Inherits CommonEntityBase

#Region "Relations"
        ''' <summary>Creates the prefetch path element for the m:n related PaymentType entities via MiscellaneousPayment.</summary>
        Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaMiscellaneousPayment As IPrefetchPathElement
            Get
                ' This relation runs from the cheque to MiscellaneousPayment on StrChequeId. It is
                ' the first hop of the m:n path, and the hop on to PaymentType comes from
                ' GetRelationsForField below.
                Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrChequeId
                ' The empty first alias leaves the cheque side unaliased. The intermediate
                ' MiscellaneousPayment side gets a fixed alias so the join to PaymentType can
                ' refer to it.
                relation.SetAliases(String.Empty, "MiscellaneousPayment_")
                ' The collection instance passed here receives the fetched PaymentType entities.
                ' The property name must match the m:n property the results are attached to, and
                ' it is the same string passed to GetRelationsForField.
                Return New PrefetchPathElement(New CollectionClasses.PaymentTypeCollection, _
                    relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaMiscellaneousPayment"), "PaymentTypeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates the prefetch path element for the m:n related PaymentType entities via VendorPaymentVoucher.</summary>
        Public Shared ReadOnly Property PrefetchPathPaymentTypeCollectionViaVendorPaymentVoucher As IPrefetchPathElement
            Get
                ' This is the same starting relation as in the VendorPaymentVoucher based path for
                ' Vendor below. Only the target collection and the field name passed to
                ' GetRelationsForField differ.
                Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrChequeId
                ' The alias matches the one in
                ' PrefetchPathVendorCollectionViaVendorPaymentVoucher. Both paths therefore name
                ' the intermediate VendorPaymentVoucher the same way in their joins.
                relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
                ' ManyToMany tells the prefetch logic to match PaymentType rows back to cheques
                ' through the intermediate VendorPaymentVoucher rows, not through a direct key.
                Return New PrefetchPathElement(New CollectionClasses.PaymentTypeCollection, _
                    relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.PaymentTypeEntity), 0, Nothing, Nothing, GetRelationsForField("PaymentTypeCollectionViaVendorPaymentVoucher"), "PaymentTypeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates the prefetch path element for the m:n related Vendor entities via VendorPaymentVoucher.</summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaVendorPaymentVoucher As IPrefetchPathElement
            Get
                ' The route matches the PaymentType path through VendorPaymentVoucher, but it ends
                ' in Vendor. A cheque reaches a vendor only through its payment vouchers.
                Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrChequeId
                ' Keep this alias in step with the other VendorPaymentVoucher path. Renaming it in
                ' only one place makes the two paths join the intermediate table under different
                ' names.
                relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
                ' The fetched Vendor entities land in a fresh VendorCollection, so each prefetch
                ' run starts empty.
                Return New PrefetchPathElement(New CollectionClasses.VendorCollection, _
                    relation, CInt(EntityType.AccountChequeEntity), CInt(EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaVendorPaymentVoucher"), "VendorCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property

        ''' <summary>Creates the prefetch path element for the related BankAccount entity.</summary>
        Public Shared ReadOnly Property PrefetchPathBankAccount As IPrefetchPathElement
            Get
                ' This path takes the first relation GetRelationsForField returns for BankAccount
                ' and sets no alias. The filter relations argument is Nothing because the relation
                ' is direct, with no intermediate table to join.
                Return New PrefetchPathElement(New CollectionClasses.BankAccountCollection, _
                    CType(GetRelationsForField("BankAccount")(0), IEntityRelation), _
                    CInt(EntityType.AccountChequeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, Nothing, "BankAccount", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property

#End Region

#Region "Custom Entity Properties"

        ''' <summary>Gets the LLBLGen.Pro name for the entity type of this object instance</summary>
        <Xml.Serialization.XmlIgnoreAttribute(), ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                ' The framework identifies this entity type by this string. Changing it breaks
                ' every lookup made under the old name.
                Return "AccountChequeEntity"
            End Get
        End Property

        ''' <summary>Gets the custom properties for this entity type.</summary>
        <Xml.Serialization.XmlIgnoreAttribute(), ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                ' The dictionary is reached through the class name, so it is shared by every
                ' AccountCheque instance. A change made through one entity shows on all of them.
                Return AccountChequeEntityBase.CustomProperties
            End Get
        End Property

        ''' <summary>Gets a hashtable with the fieldsname as keys and a hashtable with customproperties as value.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Generic.Dictionary(Of String, Generic.Dictionary(Of String, String))
            Get
                ' Returns the shared dictionary itself, not a copy. Adding or removing entries
                ' changes the custom field properties for every instance and for all callers.
                Return _fieldsCustomProperties
            End Get
        End Property


        ''' <summary>Gets the Hashtable with the custom properties for the fields of this entity object</summary>
        <Xml.Serialization.XmlIgnoreAttribute(), ComponentModel.Browsable(False)> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                ' This is the same shared dictionary that FieldsCustomProperties returns, exposed
                ' through the per-instance override.
                Return AccountChequeEntityBase.FieldsCustomProperties
            End Get
        End Property

#End Region

#Region "Class Property Declarations"
        ''' <summary>Gets the value of the primary key field CntId.</summary>
        Public Overridable ReadOnly Property CntId() As Integer
            Get
                ' There is no setter, so the primary key cannot be assigned through this property.
                ' A null key reads as 0 because the return type is Integer.
                Return CType(Me.GetValue(AccountChequeFieldIndex.CntId, True), Integer)
            End Get
        End Property

        ''' <summary>The IntFiscalYear property of the Entity AccountCheque</summary>
        Public Overridable Property IntFiscalYear() As Integer
            Get
                ' The Integer return cannot carry null. An unset fiscal year reads as 0 and cannot
                ' be told apart from a stored 0.
                Return CType(Me.GetValue(AccountChequeFieldIndex.IntFiscalYear, True), Integer)
            End Get
            Set(ByVal value As Integer)
                SetValue(AccountChequeFieldIndex.IntFiscalYear, value, True)
            End Set
        End Property

        ''' <summary>The StrChequeId property of the Entity AccountCheque</summary>
        Public Overridable Property StrChequeId() As String
            Get
                ' The MiscellaneousPayment and VendorPaymentVoucher relations used by the prefetch
                ' paths above are named after this field.
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrChequeId, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrChequeId, value, True)
            End Set
        End Property

        ''' <summary>The StrBankAccountId property of the Entity AccountCheque</summary>
        Public Overridable Property StrBankAccountId() As String
            Get
                ' PrefetchPathBankAccount loads at most one BankAccount per cheque because its
                ' relation is ManyToOne.
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrBankAccountId, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrBankAccountId, value, True)
            End Set
        End Property

        ''' <summary>The StrChequeNumber property of the Entity AccountCheque</summary>
        Public Overridable Property StrChequeNumber() As String
            Get
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrChequeNumber, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrChequeNumber, value, True)
            End Set
        End Property

        ''' <summary>The StrPaidTo property of the Entity AccountCheque</summary>
        Public Overridable Property StrPaidTo() As String
            Get
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrPaidTo, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrPaidTo, value, True)
            End Set
        End Property

        ''' <summary>The StrEntityType property of the Entity AccountCheque</summary>
        Public Overridable Property StrEntityType() As String
            Get
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrEntityType, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrEntityType, value, True)
            End Set
        End Property

        ''' <summary>The StrTransactionId property of the Entity AccountCheque</summary>
        Public Overridable Property StrTransactionId() As String
            Get
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrTransactionId, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrTransactionId, value, True)
            End Set
        End Property

        ''' <summary>The DecAmount property of the Entity AccountCheque</summary>
        Public Overridable Property DecAmount() As System.Nullable(Of Double)
            Get
                ' Passing False to GetValue lets a null field come back as Nothing instead of a
                ' type default. DecAmount is the only property here that keeps null, which is why
                ' it returns Nullable(Of Double).
                Dim fieldValue As Object = Me.GetValue(AccountChequeFieldIndex.DecAmount, False)
                ' Both branches yield an empty Nullable when the field is null. Callers must check
                ' HasValue before reading Value, or an unset amount throws instead of reading as
                ' 0.
                If fieldValue Is Nothing Then
                    Return CType(Nothing, System.Nullable(Of Double))
                Else
                    Return CType(fieldValue, System.Nullable(Of Double))
                End If
            End Get
            Set(ByVal value As System.Nullable(Of Double))
                ' Assigning Nothing stores a null amount, and reading it back returns Nothing, not
                ' 0.
                SetValue(AccountChequeFieldIndex.DecAmount, value, True)
            End Set
        End Property

        ''' <summary>The BlnUsed property of the Entity AccountCheque</summary>
        Public Overridable Property BlnUsed() As Boolean
            Get
                ' A null used flag reads as False, so "not yet set" and "not used" look the same
                ' to callers.
                Return CType(Me.GetValue(AccountChequeFieldIndex.BlnUsed, True), Boolean)
            End Get
            Set(ByVal value As Boolean)
                SetValue(AccountChequeFieldIndex.BlnUsed, value, True)
            End Set
        End Property

        ''' <summary>The BlnVoid property of the Entity AccountCheque</summary>
        Public Overridable Property BlnVoid() As Boolean
            Get
                ' A null void flag reads as False, the same as a cheque that was never voided.
                Return CType(Me.GetValue(AccountChequeFieldIndex.BlnVoid, True), Boolean)
            End Get
            Set(ByVal value As Boolean)
                SetValue(AccountChequeFieldIndex.BlnVoid, value, True)
            End Set
        End Property

        ''' <summary>The SintRecVer property of the Entity AccountCheque</summary>
        Public Overridable Property SintRecVer() As Short
            Get
                ' Short limits this value to the range -32768 to 32767. Adding 1 to 32767
                ' overflows and throws, because Visual Basic checks integer overflow by default.
                Return CType(Me.GetValue(AccountChequeFieldIndex.SintRecVer, True), Short)
            End Get
            Set(ByVal value As Short)
                SetValue(AccountChequeFieldIndex.SintRecVer, value, True)
            End Set
        End Property

        ''' <summary>The DtmDateEntered property of the Entity AccountCheque</summary>
        Public Overridable Property DtmDateEntered() As Date
            Get
                ' A null entry date reads as the Date default of 1 January 0001, not as an empty
                ' value. Check for that value before comparing dates.
                Return CType(Me.GetValue(AccountChequeFieldIndex.DtmDateEntered, True), Date)
            End Get
            Set(ByVal value As Date)
                SetValue(AccountChequeFieldIndex.DtmDateEntered, value, True)
            End Set
        End Property

        ''' <summary>The StrUserName property of the Entity AccountCheque</summary>
        Public Overridable Property StrUserName() As String
            Get
                ' The String return passes through whatever GetValue yields for a null user name,
                ' so callers should allow for it being empty or Nothing.
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrUserName, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrUserName, value, True)
            End Set
        End Property

        ''' <summary>The StrTerminalName property of the Entity AccountCheque</summary>
        Public Overridable Property StrTerminalName() As String
            Get
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrTerminalName, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrTerminalName, value, True)
            End Set
        End Property

        ''' <summary>The StrVer property of the Entity AccountCheque</summary>
        Public Overridable Property StrVer() As String
            Get
                Return CType(Me.GetValue(AccountChequeFieldIndex.StrVer, True), String)
            End Get
            Set(ByVal value As String)
                SetValue(AccountChequeFieldIndex.StrVer, value, True)
            End Set
        End Property

#End Region

#Region "Class Property Declarations - Related Entity Collections"
        ''' <summary>Retrieves the related entity collection 'CustomerPaymentVoucher', using a relation of type '1:n'</summary>
        Public Overridable ReadOnly Property CustomerPaymentVoucher() As CustomerPaymentVoucherCollection
            Get
                ' False asks for the cached collection rather than a forced refetch. Repeated
                ' reads of this property reuse the same loaded items until
                ' AlreadyFetchedCustomerPaymentVoucher is set back to False.
                Return Me.GetMultiCustomerPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCustomerPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CustomerPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCustomerPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' The collection is cleared only when the flag drops from True to False and a
                ' collection object exists. Setting the flag to True, or to False when it was
                ' already False, leaves any loaded items in place.
                If Me._alreadyFetchedCustomerPaymentVoucher AndAlso Not value AndAlso (Not Me._customerPaymentVoucher Is Nothing) Then
                    ' Clear empties only the in-memory collection so the next read loads it again.
                    ' The related rows in the database are left untouched.
                    Me._customerPaymentVoucher.Clear()
                End If
                ' The flag is stored after the clear, so it still says False if Clear throws, and
                ' a later read loads the collection again.
                Me._alreadyFetchedCustomerPaymentVoucher = value
            End Set
        End Property
        ''' <summary>Retrieves the related entity collection 'EmployeePaymentVoucher', using a relation of type '1:n'</summary>
        Public Overridable ReadOnly Property EmployeePaymentVoucher() As EmployeePaymentVoucherCollection
            Get
                Return Me.GetMultiEmployeePaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchEmployeePaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection EmployeePaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedEmployeePaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' The Nothing check covers the case where the flag was set to True before any
                ' collection was created, which this setter allows.
                If Me._alreadyFetchedEmployeePaymentVoucher AndAlso Not value AndAlso (Not Me._employeePaymentVoucher Is Nothing) Then
                    ' Only the in-memory EmployeePaymentVoucher items are dropped. The voucher
                    ' rows themselves stay in the database.
                    Me._employeePaymentVoucher.Clear()
                End If
                Me._alreadyFetchedEmployeePaymentVoucher = value
            End Set
        End Property
        ''' <summary>Retrieves the related entity collection 'EmployeeSalaryDetail', using a relation of type '1:n'</summary>
        Public Overridable ReadOnly Property EmployeeSalaryDetail() As EmployeeSalaryDetailCollection
            Get
                Return Me.GetMultiEmployeeSalaryDetail(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchEmployeeSalaryDetail() As Boolean
            Get
                Return Me._alwaysFetchEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection EmployeeSalaryDetail has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedEmployeeSalaryDetail() As Boolean
            Get
                Return Me._alreadyFetchedEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' The Nothing check covers the case where the flag was set to True without the
                ' salary detail collection ever being loaded.
                If Me._alreadyFetchedEmployeeSalaryDetail AndAlso Not value AndAlso (Not Me._employeeSalaryDetail Is Nothing) Then
                    ' Clearing before the flag changes means a read after a reset starts from an
                    ' empty collection and loads again.
                    Me._employeeSalaryDetail.Clear()
                End If
                Me._alreadyFetchedEmployeeSalaryDetail = value
            End Set
        End Property
        ''' <summary>Retrieves the related entity collection 'MiscellaneousPayment', using a relation of type '1:n'</summary>
        Public Overridable ReadOnly Property MiscellaneousPayment() As MiscellaneousPaymentCollection
            Get
                Return Me.GetMultiMiscellaneousPayment(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchMiscellaneousPayment() As Boolean
            Get
                Return Me._alwaysFetchMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection MiscellaneousPayment has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedMiscellaneousPayment() As Boolean
            Get
                Return Me._alreadyFetchedMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                ' Resetting the flag from True to False is the only way shown here to make
                ' MiscellaneousPayment load again on its next read.
                If Me._alreadyFetchedMiscellaneousPayment AndAlso Not value AndAlso (Not Me._miscellaneousPayment Is Nothing) Then
                    Me._miscellaneousPayment.Clear()
                End If
                Me._alreadyFetchedMiscellaneousPayment = value
            End Set
        End Property
        ''' <summary>Retrieves the related entity collection 'VendorPaymentVoucher', using a relation of type '1:n'</summary>
        Public Overridable ReadOnly Property VendorPaymentVoucher() As VendorPaymentVoucherCollection
            Get
                Return Me.GetMultiVendorPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchVendorPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection VendorPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedVendorPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' The clear happens only on a True-to-False change, so setting False twice in a
                ' row does no extra work.
                If Me._alreadyFetchedVendorPaymentVoucher AndAlso Not value AndAlso (Not Me._vendorPaymentVoucher Is Nothing) Then
                    Me._vendorPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedVendorPaymentVoucher = value
            End Set
        End Property
        ''' <summary>Retrieves the related entity collection 'Withdrawal', using a relation of type '1:n'</summary>
        Public Overridable ReadOnly Property Withdrawal() As WithdrawalCollection
            Get
                Return Me.GetMultiWithdrawal(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchWithdrawal() As Boolean
            Get
                Return Me._alwaysFetchWithdrawal
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchWithdrawal = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection Withdrawal has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedWithdrawal() As Boolean
            Get
                Return Me._alreadyFetchedWithdrawal
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as the other related collections: drop the items only when the flag
                ' goes from True to False and a collection exists.
                If Me._alreadyFetchedWithdrawal AndAlso Not value AndAlso (Not Me._withdrawal Is Nothing) Then
                    Me._withdrawal.Clear()
                End If
                Me._alreadyFetchedWithdrawal = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankCollectionViaVendorPaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankCollectionViaVendorPaymentVoucher() As BankCollection
            Get
                ' This m:n collection is reached through VendorPaymentVoucher. A bank appears once
                ' for each voucher path unless the fetch removes duplicates.
                Return Me.GetMultiBankCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchBankCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankCollectionViaVendorPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Resetting this flag clears only the Bank list. The VendorPaymentVoucher
                ' collection keeps its own flag and its own items.
                If Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not Me._bankCollectionViaVendorPaymentVoucher Is Nothing) Then
                    Me._bankCollectionViaVendorPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankAccountCollectionViaEmployeeSalaryDetail' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaEmployeeSalaryDetail() As BankAccountCollection
            Get
                ' Each BankAccount "Via" collection keeps its own fetch flag, so loading one
                ' route, such as through salary details, does not mark the other routes as
                ' fetched.
                Return Me.GetMultiBankAccountCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankAccountCollectionViaEmployeeSalaryDetail has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Clearing this m:n collection does not touch the EmployeeSalaryDetail collection
                ' it is reached through.
                If Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not Me._bankAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    Me._bankAccountCollectionViaEmployeeSalaryDetail.Clear()
                End If
                Me._alreadyFetchedBankAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankAccountCollectionViaWithdrawal' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaWithdrawal() As BankAccountCollection
            Get
                Return Me.GetMultiBankAccountCollectionViaWithdrawal(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaWithdrawal() As Boolean
            Get
                Return Me._alwaysFetchBankAccountCollectionViaWithdrawal
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankAccountCollectionViaWithdrawal = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankAccountCollectionViaWithdrawal has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaWithdrawal() As Boolean
            Get
                Return Me._alreadyFetchedBankAccountCollectionViaWithdrawal
            End Get
            Set(ByVal value As Boolean)
                ' Only the Withdrawal-based bank account list is cleared here. The BankAccount
                ' entity reached by StrBankAccountId is unaffected.
                If Me._alreadyFetchedBankAccountCollectionViaWithdrawal AndAlso Not value AndAlso (Not Me._bankAccountCollectionViaWithdrawal Is Nothing) Then
                    Me._bankAccountCollectionViaWithdrawal.Clear()
                End If
                Me._alreadyFetchedBankAccountCollectionViaWithdrawal = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankAccountCollectionViaVendorPaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaVendorPaymentVoucher() As BankAccountCollection
            Get
                Return Me.GetMultiBankAccountCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankAccountCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankAccountCollectionViaVendorPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' This reset affects only the VendorPaymentVoucher route to bank accounts. The
                ' CustomerPaymentVoucher, MiscellaneousPayment and EmployeePaymentVoucher routes
                ' keep their items.
                If Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not Me._bankAccountCollectionViaVendorPaymentVoucher Is Nothing) Then
                    Me._bankAccountCollectionViaVendorPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedBankAccountCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankAccountCollectionViaCustomerPaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaCustomerPaymentVoucher() As BankAccountCollection
            Get
                Return Me.GetMultiBankAccountCollectionViaCustomerPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankAccountCollectionViaCustomerPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Reset this flag to False after vouchers change if the bank account list must
                ' reflect the change. Until then the cached items are returned.
                If Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not Me._bankAccountCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    Me._bankAccountCollectionViaCustomerPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedBankAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankAccountCollectionViaMiscellaneousPayment' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaMiscellaneousPayment() As BankAccountCollection
            Get
                Return Me.GetMultiBankAccountCollectionViaMiscellaneousPayment(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankAccountCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankAccountCollectionViaMiscellaneousPayment has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                ' The guard skips Clear when the collection was never created, so resetting a flag
                ' that was never used is harmless.
                If Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not Me._bankAccountCollectionViaMiscellaneousPayment Is Nothing) Then
                    Me._bankAccountCollectionViaMiscellaneousPayment.Clear()
                End If
                Me._alreadyFetchedBankAccountCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'BankAccountCollectionViaEmployeePaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property BankAccountCollectionViaEmployeePaymentVoucher() As BankAccountCollection
            Get
                Return Me.GetMultiBankAccountCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchBankAccountCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection BankAccountCollectionViaEmployeePaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' Only the items in this collection are dropped. Every other route to bank
                ' accounts keeps its own cached items.
                If Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not Me._bankAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    Me._bankAccountCollectionViaEmployeePaymentVoucher.Clear()
                End If
                Me._alreadyFetchedBankAccountCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CashAccountCollectionViaEmployeeSalaryDetail' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaEmployeeSalaryDetail() As CashAccountCollection
            Get
                ' The CashAccount collections mirror the BankAccount ones, with one cache and one
                ' flag per intermediate entity.
                Return Me.GetMultiCashAccountCollectionViaEmployeeSalaryDetail(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CashAccountCollectionViaEmployeeSalaryDetail has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail() As Boolean
            Get
                Return Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail
            End Get
            Set(ByVal value As Boolean)
                ' Clearing this list does not reset the BankAccount list reached through the same
                ' salary details.
                If Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaEmployeeSalaryDetail Is Nothing) Then
                    Me._cashAccountCollectionViaEmployeeSalaryDetail.Clear()
                End If
                Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CashAccountCollectionViaMiscellaneousPayment' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaMiscellaneousPayment() As CashAccountCollection
            Get
                Return Me.GetMultiCashAccountCollectionViaMiscellaneousPayment(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CashAccountCollectionViaMiscellaneousPayment has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaMiscellaneousPayment() As Boolean
            Get
                Return Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment
            End Get
            Set(ByVal value As Boolean)
                ' The order is clear first, then store the flag. Reversing it would still clear
                ' the list, but only because the old flag value is read before it is overwritten.
                If Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaMiscellaneousPayment Is Nothing) Then
                    Me._cashAccountCollectionViaMiscellaneousPayment.Clear()
                End If
                Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CashAccountCollectionViaVendorPaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaVendorPaymentVoucher() As CashAccountCollection
            Get
                Return Me.GetMultiCashAccountCollectionViaVendorPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CashAccountCollectionViaVendorPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaVendorPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' The clear happens only when a collection exists and the flag goes from True to
                ' False. Setting True never empties it.
                If Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaVendorPaymentVoucher Is Nothing) Then
                    Me._cashAccountCollectionViaVendorPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CashAccountCollectionViaCustomerPaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaCustomerPaymentVoucher() As CashAccountCollection
            Get
                Return Me.GetMultiCashAccountCollectionViaCustomerPaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CashAccountCollectionViaCustomerPaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' After this reset the next read of CashAccountCollectionViaCustomerPaymentVoucher
                ' returns a freshly loaded list, not the cached one.
                If Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaCustomerPaymentVoucher Is Nothing) Then
                    Me._cashAccountCollectionViaCustomerPaymentVoucher.Clear()
                End If
                Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CashAccountCollectionViaWithdrawal' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaWithdrawal() As CashAccountCollection
            Get
                Return Me.GetMultiCashAccountCollectionViaWithdrawal(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaWithdrawal() As Boolean
            Get
                Return Me._alwaysFetchCashAccountCollectionViaWithdrawal
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCashAccountCollectionViaWithdrawal = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CashAccountCollectionViaWithdrawal has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaWithdrawal() As Boolean
            Get
                Return Me._alreadyFetchedCashAccountCollectionViaWithdrawal
            End Get
            Set(ByVal value As Boolean)
                ' This reset affects the Withdrawal route to cash accounts only. The Withdrawal
                ' collection keeps its items.
                If Me._alreadyFetchedCashAccountCollectionViaWithdrawal AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaWithdrawal Is Nothing) Then
                    Me._cashAccountCollectionViaWithdrawal.Clear()
                End If
                Me._alreadyFetchedCashAccountCollectionViaWithdrawal = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CashAccountCollectionViaEmployeePaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CashAccountCollectionViaEmployeePaymentVoucher() As CashAccountCollection
            Get
                Return Me.GetMultiCashAccountCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property

        ''' <summary>Property to be used in Add Methods. Is used to avoid server roundtrips if not required</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlwaysFetchCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Property indicating if the collection CashAccountCollectionViaEmployeePaymentVoucher has already been fetched. Setting this property to false when the collection has been fetched will clear the collection as well. Setting this property to true while the collection hasn't been fetched disables lazy loading for this collection</summary>
        <ComponentModel.Browsable(False)> _
        Public Property AlreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher() As Boolean
            Get
                Return Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher
            End Get
            Set(ByVal value As Boolean)
                ' As with the other routes, a flag set to True before any collection exists leaves
                ' the field Nothing, and the guard skips Clear.
                If Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher AndAlso Not value AndAlso (Not Me._cashAccountCollectionViaEmployeePaymentVoucher Is Nothing) Then
                    Me._cashAccountCollectionViaEmployeePaymentVoucher.Clear()
                End If
                Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher = value
            End Set
        End Property

        ''' <summary>Retrieves the related entity collection 'CurrencyCollectionViaEmployeePaymentVoucher' which is related to this entity by a m:n relation.</summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeePaymentVoucher() As CurrencyCollection
            Get
                ' This reads through the same lazy GetMulti call with no forced refetch, so
                ' repeated reads return the same cached currencies.
                Return Me.GetMultiCurrencyCollectionViaEmployeePaymentVoucher(False)
            End Get
        End Property


#End Region

    End Class
End Namespace
