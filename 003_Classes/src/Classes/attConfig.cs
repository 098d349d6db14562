/*
 * Declares an attribute whose Group and Section strings are set as named arguments when applied.
 */
using System;

namespace Classes
{
    public class attConfig : Attribute
    {
        private string _Group;
        private string _Section;

        public string Group
        {
            get { return _Group; }
            set { _Group = value; }
        }

        public string Section
        {
            get { return _Section; }
            set { _Section = value; }
        }
    }
}
