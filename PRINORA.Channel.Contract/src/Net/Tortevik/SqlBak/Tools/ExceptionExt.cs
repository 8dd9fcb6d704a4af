using System;
using System.Collections.Generic;

namespace Net.Tortevik.SqlBak.Tools
{
    public static class ExceptionExt
    {
        /// <summary>
        /// Joins the messages of the exception and its inner exceptions with the separator, outer
        /// first; at most maxDepth exceptions of the chain are taken.
        /// </summary>
        public static string GetFullMessage(this Exception exception, int maxDepth, string separator)
        {
            var messages = new List<string>();
            for (var current = exception; current != null && messages.Count < maxDepth; current = current.InnerException)
            {
                messages.Add(current.Message);
            }

            return string.Join(separator, messages);
        }
    }
}
