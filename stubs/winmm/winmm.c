/* Stand-in for Windows' winmm.dll: the PlaySound the demo declares. It plays nothing and reports success. */
int PlaySound(const char *sound, void *module, int flags) { return 1; }
