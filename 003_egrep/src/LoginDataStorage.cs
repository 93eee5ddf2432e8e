/*
 * Plain holder for a computer name, a user name and a password.
 */
namespace e_grep
{
    public class LoginDataStorage
    {
        public LoginDataStorage() { }

        public string ComputerName { get; set; }
        public string Username { get; set; }
        public string Password { get; set; }
    }
}
