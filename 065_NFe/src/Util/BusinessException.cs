using System;

namespace NFe.Util
{
    /// <summary>
    /// A rule of the note refused the operation; the message is shown to the user.
    /// </summary>
    public class BusinessException : Exception
    {
        public BusinessException(string message) : base(message) { }
    }

    /// <summary>
    /// What was asked for (a product code) does not exist.
    /// </summary>
    public class NotFoundException : BusinessException
    {
        public NotFoundException(string message) : base(message) { }
    }
}
