/*
 * This PIS variant carries only the inherited CST and no amounts.
 */
using System.Runtime.CompilerServices;

namespace ElroTor.XML.Venda
{
	public class PisNaoTributado : PisBase
	{
	}
}
