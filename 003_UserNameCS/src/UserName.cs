/*
 * Reports the user name that the operating system associates with the current thread.
 */
using System;

namespace UserNameCS
{
    public class UserName
    {
        public string GetUserName() => Environment.UserName;
    }
}
