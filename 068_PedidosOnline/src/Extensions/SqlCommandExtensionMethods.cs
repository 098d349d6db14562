/*
 * Adds typed SqlParameters to a parameter collection, choosing the SQL type from the generic
 * argument T and normalizing string values before they are sent.
 */
using System;
using System.Data.SqlClient;
using System.Data;
using RenroNex.Extensions;

namespace PedidosOnline.Extensions
{
    public static class SqlCommandExtensionMethods
    {
        /// <summary>
        /// Calls the full overload below with true for removerCaracterEspecial.
        /// </summary>
        public static void AdicionarParametro<T>(this SqlParameterCollection parameters, String parameterName, T value)
        {
            AdicionarParametro<T>(parameters, parameterName, value, true);
        }

        public static void AdicionarParametro<T>(this SqlParameterCollection parameters, String parameterName, T value, Boolean removerCaracterEspecial)
        {
            SqlDbType? sqlDbType = null;

            // The match uses the compile-time type T, not the runtime value: Guid maps to VarChar,
            // a nullable type shares the SQL type of its plain form, and any other T, such as long
            // or float, leaves sqlDbType null.
            if (typeof(T) == typeof(string) || typeof(T) == typeof(Guid))
                sqlDbType = SqlDbType.VarChar;
            else if (typeof(T) == typeof(int) || typeof(T) == typeof(int?))
                sqlDbType = SqlDbType.Int;
            else if (typeof(T) == typeof(double) || typeof(T) == typeof(double?))
                sqlDbType = SqlDbType.Float;
            else if (typeof(T) == typeof(decimal) || typeof(T) == typeof(decimal?))
                sqlDbType = SqlDbType.Decimal;
            else if (typeof(T) == typeof(DateTime) || typeof(T) == typeof(DateTime?))
                sqlDbType = SqlDbType.DateTime;
            else if (typeof(T) == typeof(bool) || typeof(T) == typeof(bool?))
                sqlDbType = SqlDbType.Bit;

            // When no SQL type was matched, nothing is added to the collection and no error is
            // raised.
            if (sqlDbType != null)
            {
                SqlParameter parameter = new SqlParameter(parameterName, sqlDbType.Value);
                // A null value, possible only for string or nullable T, is sent as DBNull.Value; a
                // Guid? is never added, because it matches none of the branches above.
                if (value == null)
                {
                    parameter.IsNullable = true;
                    parameter.Value = DBNull.Value;
                }
                else
                    if (typeof(T) == typeof(string))
                    {
                        // Strings are passed through GetStringNoAccents with the caller's flag and
                        // then upper-cased.
                        parameter.Value = value.ToString().GetStringNoAccents(removerCaracterEspecial).ToUpper();
                    }
                    else
                        if (typeof(T) == typeof(Guid))
                        {
                            // A Guid is sent as its string form, which matches the VarChar type
                            // chosen above.
                            parameter.Value = value.ToString();
                        }
                        else
                        {
                            parameter.Value = value;
                        }
                parameters.Add(parameter);
            }
        }
    }
}
