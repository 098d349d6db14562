using EmissorEletronico.Enum;
using NFe.Enum;

namespace NFe.Util
{
    /// <summary>
    /// Entry of a combo filled with enum members: Key is the member (ValueMember "Key"), Value its
    /// description (DisplayMember "Value").
    /// </summary>
    public class EnumListItem<T>
    {
        public EnumListItem(T key, string value)
        {
            Key = key;
            Value = value;
        }

        public T Key { get; private set; }
        public string Value { get; private set; }

        public override string ToString()
        {
            return Value;
        }
    }

    public class CriterioListItem : EnumListItem<CriterioPesquisaDestinatarioEnum>
    {
        public CriterioListItem(CriterioPesquisaDestinatarioEnum key, string value) : base(key, value) { }
    }

    public class FinalidadeEnumListItem : EnumListItem<FinalidadeEnum>
    {
        public FinalidadeEnumListItem(FinalidadeEnum key, string value) : base(key, value) { }
    }

    public class IndicadorOperacaoCosumidorFinalEnumListItem : EnumListItem<IndicadorOperacaoCosumidorFinalEnum>
    {
        public IndicadorOperacaoCosumidorFinalEnumListItem(IndicadorOperacaoCosumidorFinalEnum key, string value) : base(key, value) { }
    }

    public class IndicadorPresencialEnumListItem : EnumListItem<IndicadorPresencialEnum>
    {
        public IndicadorPresencialEnumListItem(IndicadorPresencialEnum key, string value) : base(key, value) { }
    }

    public class ModalidadeFreteEnumListItem : EnumListItem<ModalidadeFreteEnum>
    {
        public ModalidadeFreteEnumListItem(ModalidadeFreteEnum key, string value) : base(key, value) { }
    }

    public class RegimeEnumListItem : EnumListItem<RegimeEnum>
    {
        public RegimeEnumListItem(RegimeEnum key, string value) : base(key, value) { }
    }

    public class TipoCalculoListItem : EnumListItem<TipoCalculoEnum>
    {
        public TipoCalculoListItem(TipoCalculoEnum key, string value) : base(key, value) { }
    }

    public class TipoDocumentoEnumListItem : EnumListItem<TipoDocumentoEnum>
    {
        public TipoDocumentoEnumListItem(TipoDocumentoEnum key, string value) : base(key, value) { }
    }

    public class TipoEmissaoListItem : EnumListItem<TipoEmissaoEnum>
    {
        public TipoEmissaoListItem(TipoEmissaoEnum key, string value) : base(key, value) { }
    }

    public class TipoOperacaoListItem : EnumListItem<TipoOperacaoEnum>
    {
        public TipoOperacaoListItem(TipoOperacaoEnum key, string value) : base(key, value) { }
    }

    public class TributacaoEnumListItem : EnumListItem<TributacaoEnum>
    {
        public TributacaoEnumListItem(TributacaoEnum key, string value) : base(key, value) { }
    }
}
