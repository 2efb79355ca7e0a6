/* Stand-in for the CAD host's native accore.dll (the host can't be had): acedCmd only lets the
   plug-in's call return normally. It runs no command and answers RTNORM (5100). */
int acedCmd(const void *resbuf)
{
    (void)resbuf;
    return 5100;
}
