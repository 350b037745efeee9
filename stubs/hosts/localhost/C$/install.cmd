echo "installed on $(pwd) args: $*" >> Logs/pkg-install.txt
sleep ${SLEEP:-2}
