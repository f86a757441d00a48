/*
 * Reports the current user's name, read from Environment.UserName on each call.
 */
using System;

namespace UserNameVB
{
    public class UserName
    {
        public UserName()
        {
        }

        public string GetUserName()
        {
            return System.Environment.UserName;
        }
    }
}
