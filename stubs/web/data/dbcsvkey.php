netmap
