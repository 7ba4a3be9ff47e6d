#!/usr/bin/env bash
# Pone en marcha los sustitutos de los servidores con los que habla el actualizador y arranca
# el actualizador con los argumentos dados (o los del ejemplo). Con --pruebas solo prepara los
# datos, el FTP, el HTTP y MariaDB: las pruebas arrancan el servicio de distribución que necesitan.
#  - los nombres distribucion.example y apps2.example apuntan a esta máquina (/etc/hosts);
#  - datos de prueba en /srv/actualizacion (stubs/datos/crea.sh);
#  - vsftpd en 127.0.0.1:21, usuario distribucion, con los paquetes de /srv/actualizacion/ftp, a 300 kB/s;
#  - un servidor HTTP en 127.0.0.1:8081 con los paquetes de /srv/actualizacion/web (aplicación 4);
#  - MariaDB con la base de datos del modo /s /b (stubs/mariadb/actualizacion.sql);
#  - el servicio de distribución (stubs/DistribucionSrv) en las dos direcciones del programa.
set -euo pipefail
RAIZ=$(cd "$(dirname "$0")/.." && pwd)
BASE=/srv/actualizacion
grep -q "distribucion.example" /etc/hosts || echo "127.0.0.1 distribucion.example apps2.example" >> /etc/hosts
dotnet build "$RAIZ/src/Actualizacion.vbproj" -v q -nologo >/dev/null
dotnet build "$RAIZ/stubs/DistribucionSrv/DistribucionSrv.vbproj" -v q -nologo >/dev/null
mkdir -p $BASE; "$RAIZ/stubs/datos/crea.sh" $BASE
id distribucion >/dev/null 2>&1 || useradd -M -d $BASE/ftp -s /bin/bash distribucion
echo distribucion:distribucion | chpasswd
mkdir -p /var/run/vsftpd/empty
cat > /etc/vsftpd-actualizacion.conf <<FIN
listen=YES
listen_address=127.0.0.1
anonymous_enable=NO
local_enable=YES
local_root=$BASE/ftp
local_max_rate=300000
pasv_min_port=40000
pasv_max_port=40100
seccomp_sandbox=NO
pam_service_name=vsftpd
secure_chroot_dir=/var/run/vsftpd/empty
background=YES
FIN
pkill -x vsftpd || true
vsftpd /etc/vsftpd-actualizacion.conf
service mariadb start >/dev/null 2>&1 || (nohup mysqld_safe >/dev/null 2>&1 &)
for i in $(seq 1 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
mysql < "$RAIZ/stubs/mariadb/actualizacion.sql"
pkill -f "http.server 8081" || true
nohup python3 -m http.server 8081 --bind 127.0.0.1 --directory $BASE/web >/dev/null 2>&1 &
pkill -f DistribucionSrv.exe || true
[[ ${1:-} == --pruebas ]] && exit 0
nohup mono "$RAIZ/stubs/DistribucionSrv/bin/Debug/net48/DistribucionSrv.exe" "$RAIZ/stubs/DistribucionSrv/Datos.xml" \
  http://distribucion.example:8080/ http://apps2.example:21400/ >/tmp/DistribucionSrv.log 2>&1 &
sleep 1
cd "$RAIZ/src/bin/Debug/net48"
ARGS=("$@"); [[ ${#ARGS[@]} -gt 0 ]] || ARGS=(/p3 /r$BASE/llamador /ePrueba /nPrueba /d/tmp/descargas)
MONO_IOMAP=all exec mono Actualizacion.exe "${ARGS[@]}"
