/* Stand-in for the licence library pmAccess.dll / pmAccess64.dll (it can't be had). It always
   refuses: every program code is answered 3, "not registered", so the program runs as an
   unregistered copy in its own DEMO MODE. No code, key, setting, file or date makes it answer 2. */
int CheckAccessCodeVB(int programCode)
{
    (void)programCode;
    return 3;
}
