/*
 * Three recipient kinds with implicit values 0 to 2, Cliente first.
 */
using System;

namespace EmissorEletronico.Enum
{
    public enum TipoDestinatarioEnum
    {
        Cliente,
        Fornecedor,
        Loja
    }
}
