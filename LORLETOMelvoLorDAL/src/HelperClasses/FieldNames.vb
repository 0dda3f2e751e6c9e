' Gives each of six entities a class of shared, read-only properties, one property per field, and
' each property hands out an LLBLGen Pro EntityField. EntityField is the type that library uses to
' name a field in predicates, sort clauses and projections. Every getter makes a single call to
' EntityFieldFactory.Create with one member of that entity's FieldIndex enum. That enum value
' alone decides which field comes back. None of the classes has fields or state of its own, so no
' instance, setup or call order is needed, and each property read runs the factory again.
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace HelperClasses

#Region "MiscellaneousRevenueFields"
''' <summary>Field Names of Entity MiscellaneousRevenue</summary>
Public Class MiscellaneousRevenueFields

    ''' <summary>CntId</summary>
    Public Shared ReadOnly Property CntId() As EntityField
        Get
            ' Nothing is kept between reads: each access to CntId calls Create again with
            ' MiscellaneousRevenueFieldIndex.CntId. Only that enum value decides which field is
            ' produced; the property name plays no part in it.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.CntId)
        End Get
    End Property

    ''' <summary>StrMiscellaneousRevenueId</summary>
    Public Shared ReadOnly Property StrMiscellaneousRevenueId() As EntityField
        Get
            ' A property with this same name exists on MiscellaneousRevenueDetailFields, but that
            ' one goes through the detail enum. The two yield fields of different entities, so
            ' picking the wrong class builds a filter against the wrong entity.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrMiscellaneousRevenueId)
        End Get
    End Property

    ''' <summary>IntPaymentTypeId</summary>
    Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
        Get
            ' IntPaymentTypeId also appears on PaymentTypeFields and PaymentVoucherFields. Each
            ' copy passes its own entity's index enum, so the three same-named properties give
            ' fields of three different entities.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.IntPaymentTypeId)
        End Get
    End Property

    ''' <summary>DtmDate</summary>
    Public Shared ReadOnly Property DtmDate() As EntityField
        Get
            ' As with every getter here, the property is Shared and has no setter. Callers read it
            ' straight off the class and cannot replace the field it returns.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DtmDate)
        End Get
    End Property

    ''' <summary>StrCurrencyId</summary>
    Public Shared ReadOnly Property StrCurrencyId() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrCurrencyId)
        End Get
    End Property

    ''' <summary>DecExchangeRate</summary>
    Public Shared ReadOnly Property DecExchangeRate() As EntityField
        Get
            ' DecExchangeRate, DecAmountRate and DecAmount are three separate enum members and so
            ' three separate fields. A filter or sort on one of them has no effect on the others.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DecExchangeRate)
        End Get
    End Property

    ''' <summary>DecAmountRate</summary>
    Public Shared ReadOnly Property DecAmountRate() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DecAmountRate)
        End Get
    End Property

    ''' <summary>DecAmount</summary>
    Public Shared ReadOnly Property DecAmount() As EntityField
        Get
            ' MiscellaneousRevenueDetailFields has its own DecAmount, bound through
            ' MiscellaneousRevenueDetailFieldIndex. This one always refers to the header entity's
            ' field.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DecAmount)
        End Get
    End Property

    ''' <summary>StrChequeNo</summary>
    Public Shared ReadOnly Property StrChequeNo() As EntityField
        Get
            ' The property name and the enum member are matched only by hand. If a getter passed a
            ' different member of MiscellaneousRevenueFieldIndex, it would still compile and would
            ' quietly return another field under this name.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrChequeNo)
        End Get
    End Property

    ''' <summary>DtmChequeDate</summary>
    Public Shared ReadOnly Property DtmChequeDate() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DtmChequeDate)
        End Get
    End Property

    ''' <summary>StrBankId</summary>
    Public Shared ReadOnly Property StrBankId() As EntityField
        Get
            ' StrBankId appears on both this class and PaymentVoucherFields, and each goes through
            ' its own enum.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrBankId)
        End Get
    End Property

    ''' <summary>StrBankAccountId</summary>
    Public Shared ReadOnly Property StrBankAccountId() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrBankAccountId)
        End Get
    End Property

    ''' <summary>StrCashAccountId</summary>
    Public Shared ReadOnly Property StrCashAccountId() As EntityField
        Get
            ' This class has both StrBankAccountId and StrCashAccountId. PaymentVoucherFields
            ' instead has a single StrAccountId, so code moved between the two classes cannot
            ' reuse these names.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrCashAccountId)
        End Get
    End Property

    ''' <summary>StrRemarks</summary>
    Public Shared ReadOnly Property StrRemarks() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrRemarks)
        End Get
    End Property

    ''' <summary>BlnPosted</summary>
    Public Shared ReadOnly Property BlnPosted() As EntityField
        Get
            ' BlnPosted, DtmPostedDate and StrGeneralLedgerId occur both here and on
            ' PaymentVoucherFields, each copy tied to its own entity's enum.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.BlnPosted)
        End Get
    End Property

    ''' <summary>DtmPostedDate</summary>
    Public Shared ReadOnly Property DtmPostedDate() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DtmPostedDate)
        End Get
    End Property

    ''' <summary>StrGeneralLedgerId</summary>
    Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrGeneralLedgerId)
        End Get
    End Property

    ''' <summary>BlnReconciled</summary>
    Public Shared ReadOnly Property BlnReconciled() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.BlnReconciled)
        End Get
    End Property

    ''' <summary>DecAmountReconciled</summary>
    Public Shared ReadOnly Property DecAmountReconciled() As EntityField
        Get
            ' The reconciled flag and DecAmountReconciled are separate fields. Nothing in these
            ' getters keeps them consistent with each other.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DecAmountReconciled)
        End Get
    End Property

    ''' <summary>BlnAllocated</summary>
    Public Shared ReadOnly Property BlnAllocated() As EntityField
        Get
            ' BlnAllocated and DecAmountAllocated exist only on this class. PaymentVoucherFields
            ' has no allocated pair.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.BlnAllocated)
        End Get
    End Property

    ''' <summary>DecAmountAllocated</summary>
    Public Shared ReadOnly Property DecAmountAllocated() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DecAmountAllocated)
        End Get
    End Property

    ''' <summary>BlnDeposited</summary>
    Public Shared ReadOnly Property BlnDeposited() As EntityField
        Get
            ' BlnDeposited and StrBankDepositId likewise appear on no other class in this file.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.BlnDeposited)
        End Get
    End Property

    ''' <summary>StrBankDepositId</summary>
    Public Shared ReadOnly Property StrBankDepositId() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrBankDepositId)
        End Get
    End Property

    ''' <summary>BlnVoid</summary>
    Public Shared ReadOnly Property BlnVoid() As EntityField
        Get
            ' BlnVoid is also on PaymentVoucherFields.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.BlnVoid)
        End Get
    End Property

    ''' <summary>SintRecVer</summary>
    Public Shared ReadOnly Property SintRecVer() As EntityField
        Get
            ' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer close out this
            ' class, PayeeFields and PaymentVoucherFields. Neither detail class nor
            ' PaymentTypeFields has any of them.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.SintRecVer)
        End Get
    End Property

    ''' <summary>DtmDateEntered</summary>
    Public Shared ReadOnly Property DtmDateEntered() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.DtmDateEntered)
        End Get
    End Property

    ''' <summary>StrUserName</summary>
    Public Shared ReadOnly Property StrUserName() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrUserName)
        End Get
    End Property

    ''' <summary>StrTerminalName</summary>
    Public Shared ReadOnly Property StrTerminalName() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrTerminalName)
        End Get
    End Property

    ''' <summary>StrVer</summary>
    Public Shared ReadOnly Property StrVer() As EntityField
        Get
            ' Adding a field to this class needs a matching member in
            ' MiscellaneousRevenueFieldIndex first; without it, a getter like this one will not
            ' compile.
            Return EntityFieldFactory.Create(MiscellaneousRevenueFieldIndex.StrVer)
        End Get
    End Property
End Class
#End Region

#Region "MiscellaneousRevenueDetailFields"
''' <summary>Field Names of Entity MiscellaneousRevenueDetail</summary>
Public Class MiscellaneousRevenueDetailFields

    ''' <summary>CntId</summary>
    Public Shared ReadOnly Property CntId() As EntityField
        Get
            ' CntId comes first in five of the six classes; only PaymentTypeFields lacks it. Here
            ' it resolves through MiscellaneousRevenueDetailFieldIndex, not the header enum.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.CntId)
        End Get
    End Property

    ''' <summary>StrMiscellaneousRevenueId</summary>
    Public Shared ReadOnly Property StrMiscellaneousRevenueId() As EntityField
        Get
            ' This property shares its name with the header class's property, but it yields the
            ' detail entity's field. Nothing in this getter joins the two entities.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousRevenueId)
        End Get
    End Property

    ''' <summary>IntLineNo</summary>
    Public Shared ReadOnly Property IntLineNo() As EntityField
        Get
            ' IntLineNo appears on both detail classes, each bound to its own enum. On
            ' PaymentVoucherFields, IntMaxLineNoDetail is a separate field, and nothing in these
            ' getters relates it to any line number.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.IntLineNo)
        End Get
    End Property

    ''' <summary>StrMiscellaneousIncomeId</summary>
    Public Shared ReadOnly Property StrMiscellaneousIncomeId() As EntityField
        Get
            ' StrMiscellaneousIncomeId is defined only on this detail class.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.StrMiscellaneousIncomeId)
        End Get
    End Property

    ''' <summary>IntSort</summary>
    Public Shared ReadOnly Property IntSort() As EntityField
        Get
            ' IntSort appears on this class, PayeeFields and PaymentVoucherDetailFields. The three
            ' are fields of three different entities.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.IntSort)
        End Get
    End Property

    ''' <summary>StrDetail</summary>
    Public Shared ReadOnly Property StrDetail() As EntityField
        Get
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.StrDetail)
        End Get
    End Property

    ''' <summary>DecAmount</summary>
    Public Shared ReadOnly Property DecAmount() As EntityField
        Get
            ' This class lists DecAmount before DecAmountRate, while PaymentVoucherDetailFields
            ' has the reverse order. Property order has no effect, because every getter names its
            ' enum member outright.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.DecAmount)
        End Get
    End Property

    ''' <summary>DecAmountRate</summary>
    Public Shared ReadOnly Property DecAmountRate() As EntityField
        Get
            ' This is the last of the eight detail properties. The header's currency, posting and
            ' cheque fields have no counterpart on this class.
            Return EntityFieldFactory.Create(MiscellaneousRevenueDetailFieldIndex.DecAmountRate)
        End Get
    End Property
End Class
#End Region

#Region "PayeeFields"
''' <summary>Field Names of Entity Payee</summary>
Public Class PayeeFields

    ''' <summary>CntId</summary>
    Public Shared ReadOnly Property CntId() As EntityField
        Get
            ' PayeeFields is built the same way: one Create call per property, with
            ' PayeeFieldIndex members only.
            Return EntityFieldFactory.Create(PayeeFieldIndex.CntId)
        End Get
    End Property

    ''' <summary>IntSort</summary>
    Public Shared ReadOnly Property IntSort() As EntityField
        Get
            ' Here IntSort comes before StrPayeeId. Because each getter passes its own member, the
            ' order of properties does not have to follow any order in PayeeFieldIndex.
            Return EntityFieldFactory.Create(PayeeFieldIndex.IntSort)
        End Get
    End Property

    ''' <summary>StrPayeeId</summary>
    Public Shared ReadOnly Property StrPayeeId() As EntityField
        Get
            Return EntityFieldFactory.Create(PayeeFieldIndex.StrPayeeId)
        End Get
    End Property

    ''' <summary>StrPayeeEn</summary>
    Public Shared ReadOnly Property StrPayeeEn() As EntityField
        Get
            ' StrPayeeEn and StrPayeeAr are two separate members and so two separate fields. A
            ' sort or filter has to name whichever one it means.
            Return EntityFieldFactory.Create(PayeeFieldIndex.StrPayeeEn)
        End Get
    End Property

    ''' <summary>StrPayeeAr</summary>
    Public Shared ReadOnly Property StrPayeeAr() As EntityField
        Get
            Return EntityFieldFactory.Create(PayeeFieldIndex.StrPayeeAr)
        End Get
    End Property

    ''' <summary>SintRecVer</summary>
    Public Shared ReadOnly Property SintRecVer() As EntityField
        Get
            ' SintRecVer and the four properties after it repeat the trailing set found on the
            ' revenue and voucher header classes, but they resolve through PayeeFieldIndex.
            Return EntityFieldFactory.Create(PayeeFieldIndex.SintRecVer)
        End Get
    End Property

    ''' <summary>DtmDateEntered</summary>
    Public Shared ReadOnly Property DtmDateEntered() As EntityField
        Get
            Return EntityFieldFactory.Create(PayeeFieldIndex.DtmDateEntered)
        End Get
    End Property

    ''' <summary>StrUserName</summary>
    Public Shared ReadOnly Property StrUserName() As EntityField
        Get
            Return EntityFieldFactory.Create(PayeeFieldIndex.StrUserName)
        End Get
    End Property

    ''' <summary>StrTerminalName</summary>
    Public Shared ReadOnly Property StrTerminalName() As EntityField
        Get
            Return EntityFieldFactory.Create(PayeeFieldIndex.StrTerminalName)
        End Get
    End Property

    ''' <summary>StrVer</summary>
    Public Shared ReadOnly Property StrVer() As EntityField
        Get
            ' Calling this getter twice calls Create twice. Whether the two results are the same
            ' object depends on EntityFieldFactory, not on this class.
            Return EntityFieldFactory.Create(PayeeFieldIndex.StrVer)
        End Get
    End Property
End Class
#End Region

#Region "PaymentTypeFields"
''' <summary>Field Names of Entity PaymentType</summary>
Public Class PaymentTypeFields

    ''' <summary>IntPaymentTypeId</summary>
    Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
        Get
            ' PaymentTypeFields has just three properties and no CntId, so IntPaymentTypeId is its
            ' first field. This is the PaymentType entity's field, not the same-named field on the
            ' revenue or voucher classes.
            Return EntityFieldFactory.Create(PaymentTypeFieldIndex.IntPaymentTypeId)
        End Get
    End Property

    ''' <summary>StrPaymentTypeEn</summary>
    Public Shared ReadOnly Property StrPaymentTypeEn() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentTypeFieldIndex.StrPaymentTypeEn)
        End Get
    End Property

    ''' <summary>StrPaymentTypeAr</summary>
    Public Shared ReadOnly Property StrPaymentTypeAr() As EntityField
        Get
            ' StrPaymentTypeEn and StrPaymentTypeAr follow the same paired pattern as the payee
            ' name fields, each with its own enum member.
            Return EntityFieldFactory.Create(PaymentTypeFieldIndex.StrPaymentTypeAr)
        End Get
    End Property
End Class
#End Region

#Region "PaymentVoucherFields"
''' <summary>Field Names of Entity PaymentVoucher</summary>
Public Class PaymentVoucherFields

    ''' <summary>CntId</summary>
    Public Shared ReadOnly Property CntId() As EntityField
        Get
            ' PaymentVoucherFields is the largest class here. Every getter still makes exactly one
            ' Create call with a PaymentVoucherFieldIndex member.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.CntId)
        End Get
    End Property

    ''' <summary>StrPaymentVoucherId</summary>
    Public Shared ReadOnly Property StrPaymentVoucherId() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrPaymentVoucherId)
        End Get
    End Property

    ''' <summary>IntPaymentType</summary>
    Public Shared ReadOnly Property IntPaymentType() As EntityField
        Get
            ' IntPaymentType and IntPaymentTypeId, defined next, are two distinct enum members.
            ' They give two distinct fields, and a predicate on one does not touch the other.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.IntPaymentType)
        End Get
    End Property

    ''' <summary>IntPaymentTypeId</summary>
    Public Shared ReadOnly Property IntPaymentTypeId() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.IntPaymentTypeId)
        End Get
    End Property

    ''' <summary>DtmDate</summary>
    Public Shared ReadOnly Property DtmDate() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DtmDate)
        End Get
    End Property

    ''' <summary>StrCurrencyId</summary>
    Public Shared ReadOnly Property StrCurrencyId() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrCurrencyId)
        End Get
    End Property

    ''' <summary>DecExchangeRate</summary>
    Public Shared ReadOnly Property DecExchangeRate() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DecExchangeRate)
        End Get
    End Property

    ''' <summary>DecAmountRate</summary>
    Public Shared ReadOnly Property DecAmountRate() As EntityField
        Get
            ' The rate fields match those on MiscellaneousRevenueFields by name only, since each
            ' set goes through its own entity's enum.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DecAmountRate)
        End Get
    End Property

    ''' <summary>DecAmount</summary>
    Public Shared ReadOnly Property DecAmount() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DecAmount)
        End Get
    End Property

    ''' <summary>StrChequeNo</summary>
    Public Shared ReadOnly Property StrChequeNo() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrChequeNo)
        End Get
    End Property

    ''' <summary>DtmChequeDate</summary>
    Public Shared ReadOnly Property DtmChequeDate() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DtmChequeDate)
        End Get
    End Property

    ''' <summary>StrBankId</summary>
    Public Shared ReadOnly Property StrBankId() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrBankId)
        End Get
    End Property

    ''' <summary>StrAccountId</summary>
    Public Shared ReadOnly Property StrAccountId() As EntityField
        Get
            ' StrAccountId also appears on PaymentVoucherDetailFields, through the detail enum, so
            ' the header and line versions are different fields.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrAccountId)
        End Get
    End Property

    ''' <summary>StrRemarks</summary>
    Public Shared ReadOnly Property StrRemarks() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrRemarks)
        End Get
    End Property

    ''' <summary>StrManualVoucherNumber</summary>
    Public Shared ReadOnly Property StrManualVoucherNumber() As EntityField
        Get
            ' StrManualVoucherNumber is defined only on this class.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrManualVoucherNumber)
        End Get
    End Property

    ''' <summary>IntMaxLineNoDetail</summary>
    Public Shared ReadOnly Property IntMaxLineNoDetail() As EntityField
        Get
            ' IntMaxLineNoDetail is simply another column here. Nothing in this getter computes it
            ' from the detail rows' IntLineNo values.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.IntMaxLineNoDetail)
        End Get
    End Property

    ''' <summary>BlnPosted</summary>
    Public Shared ReadOnly Property BlnPosted() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.BlnPosted)
        End Get
    End Property

    ''' <summary>DtmPostedDate</summary>
    Public Shared ReadOnly Property DtmPostedDate() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DtmPostedDate)
        End Get
    End Property

    ''' <summary>StrGeneralLedgerId</summary>
    Public Shared ReadOnly Property StrGeneralLedgerId() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrGeneralLedgerId)
        End Get
    End Property

    ''' <summary>BlnReconciled</summary>
    Public Shared ReadOnly Property BlnReconciled() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.BlnReconciled)
        End Get
    End Property

    ''' <summary>DecAmountReconciled</summary>
    Public Shared ReadOnly Property DecAmountReconciled() As EntityField
        Get
            ' Of the status pairs, this entity has only the reconciled pair and BlnVoid. It has no
            ' allocated or deposited properties, unlike MiscellaneousRevenueFields.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DecAmountReconciled)
        End Get
    End Property

    ''' <summary>BlnVoid</summary>
    Public Shared ReadOnly Property BlnVoid() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.BlnVoid)
        End Get
    End Property

    ''' <summary>SintRecVer</summary>
    Public Shared ReadOnly Property SintRecVer() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.SintRecVer)
        End Get
    End Property

    ''' <summary>DtmDateEntered</summary>
    Public Shared ReadOnly Property DtmDateEntered() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.DtmDateEntered)
        End Get
    End Property

    ''' <summary>StrUserName</summary>
    Public Shared ReadOnly Property StrUserName() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrUserName)
        End Get
    End Property

    ''' <summary>StrTerminalName</summary>
    Public Shared ReadOnly Property StrTerminalName() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrTerminalName)
        End Get
    End Property

    ''' <summary>StrVer</summary>
    Public Shared ReadOnly Property StrVer() As EntityField
        Get
            ' StrVer ends the trailing set of five shared by the three classes that carry it.
            Return EntityFieldFactory.Create(PaymentVoucherFieldIndex.StrVer)
        End Get
    End Property
End Class
#End Region

#Region "PaymentVoucherDetailFields"
''' <summary>Field Names of Entity PaymentVoucherDetail</summary>
Public Class PaymentVoucherDetailFields

    ''' <summary>CntId</summary>
    Public Shared ReadOnly Property CntId() As EntityField
        Get
            ' The voucher detail class mirrors the revenue detail class in shape, but it binds
            ' every property to PaymentVoucherDetailFieldIndex.
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.CntId)
        End Get
    End Property

    ''' <summary>StrPaymentVoucherId</summary>
    Public Shared ReadOnly Property StrPaymentVoucherId() As EntityField
        Get
            ' This property has the same name as the header's StrPaymentVoucherId, but it yields
            ' the detail entity's field, so a filter on lines must use this class.
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.StrPaymentVoucherId)
        End Get
    End Property

    ''' <summary>IntLineNo</summary>
    Public Shared ReadOnly Property IntLineNo() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.IntLineNo)
        End Get
    End Property

    ''' <summary>IntSort</summary>
    Public Shared ReadOnly Property IntSort() As EntityField
        Get
            ' IntSort and IntLineNo are separate members here, as they are on the revenue detail
            ' class.
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.IntSort)
        End Get
    End Property

    ''' <summary>StrAccountId</summary>
    Public Shared ReadOnly Property StrAccountId() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.StrAccountId)
        End Get
    End Property

    ''' <summary>DecAmountRate</summary>
    Public Shared ReadOnly Property DecAmountRate() As EntityField
        Get
            ' DecAmountRate comes before DecAmount in this class. That order has no effect,
            ' because each getter names its own member.
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.DecAmountRate)
        End Get
    End Property

    ''' <summary>DecAmount</summary>
    Public Shared ReadOnly Property DecAmount() As EntityField
        Get
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.DecAmount)
        End Get
    End Property

    ''' <summary>StrDetail</summary>
    Public Shared ReadOnly Property StrDetail() As EntityField
        Get
            ' StrDetail also exists on MiscellaneousRevenueDetailFields, through that class's
            ' enum. This one always gives the voucher detail entity's field.
            Return EntityFieldFactory.Create(PaymentVoucherDetailFieldIndex.StrDetail)
        End Get
    End Property
End Class
#End Region

End Namespace
