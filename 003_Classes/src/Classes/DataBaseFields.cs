/*
 * Serializable description of one database column (name, default, data type, nullability,
 * position, identity), plus a serializable list of them.
 */
using System;
using System.Collections.Generic;

namespace Classes
{
    [Serializable]
    public class DataBaseFields
    {
        public string columnName { get; set; }
        public string columnDefault { get; set; }
        public string dataType { get; set; }
        public string isNullable { get; set; }
        public int index { get; set; }
        public string identity { get; set; }
    }

    [Serializable]
    public class ListDataBaseFields : List<DataBaseFields>
    {
    }
}
